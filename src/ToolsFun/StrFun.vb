Namespace ToolsFun
    Public Module StrFun
        ''' <summary>
        ''' Reads the integer that the text of value starts with, as C's atoi does: leading blanks, an
        ''' optional sign, then the digits up to the first other character. 0 when no digit follows.
        ''' </summary>
        Public Function atoi(value As Object) As Integer
            Dim text As String = (value & "").TrimStart()
            Dim length = If(text.StartsWith("-") OrElse text.StartsWith("+"), 1, 0)
            Dim signLength = length
            While length < text.Length AndAlso text(length) >= "0"c AndAlso text(length) <= "9"c
                length += 1
            End While
            If length = signLength Then Return 0
            Return Integer.Parse(text.Substring(0, length))
        End Function
    End Module
End Namespace
