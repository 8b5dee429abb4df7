' Stand-in for Microsoft.JScript.dll, which Mono does not have: GlobalObject.unescape, the one
' member the program calls. %xx and %uxxxx turn back into characters; all else stays unchanged.
Namespace Global.Microsoft.JScript

    Public Class GlobalObject

        Public Shared Function unescape(ByVal [string] As Object) As String
            Dim Text As String = System.Convert.ToString([string])
            Dim Result As New System.Text.StringBuilder
            Dim Position As Integer = 0
            Dim Code As Integer
            Dim Hex As System.Globalization.NumberStyles = System.Globalization.NumberStyles.AllowHexSpecifier
            While Position < Text.Length
                If Text(Position) = "%"c Then
                    If Position + 6 <= Text.Length AndAlso Text(Position + 1) = "u"c AndAlso Integer.TryParse(Text.Substring(Position + 2, 4), Hex, Nothing, Code) Then
                        Result.Append(System.Convert.ToChar(Code))
                        Position += 6
                        Continue While
                    End If
                    If Position + 3 <= Text.Length AndAlso Integer.TryParse(Text.Substring(Position + 1, 2), Hex, Nothing, Code) Then
                        Result.Append(System.Convert.ToChar(Code))
                        Position += 3
                        Continue While
                    End If
                End If
                Result.Append(Text(Position))
                Position += 1
            End While
            Return Result.ToString()
        End Function

    End Class

End Namespace
