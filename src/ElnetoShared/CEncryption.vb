Namespace Global.ElnetoShared

    ''' <summary>
    ''' A reversible cipher for stored secrets: each character is mixed with a stream drawn from
    ''' the numeric key and written as four hex digits, so the result is printable.
    ''' </summary>
    Public Class CEncryption

        Public Function Encrypt(ByVal text As String, ByVal key As Integer) As String
            Dim state As Long = key
            Dim result As New System.Text.StringBuilder
            For Each c As Char In text
                result.Append((AscW(c) Xor NextMask(state)).ToString("X4"))
            Next
            Return result.ToString()
        End Function

        Public Function Decrypt(ByVal text As String, ByVal key As Integer) As String
            Dim state As Long = key
            Dim result As New System.Text.StringBuilder
            For i As Integer = 0 To text.Length - 4 Step 4
                result.Append(ChrW(Convert.ToInt32(text.Substring(i, 4), 16) Xor NextMask(state)))
            Next
            Return result.ToString()
        End Function

        ' The key stream: a linear congruential generator, sixteen bits a character.
        Private Shared Function NextMask(ByRef state As Long) As Integer
            state = (state * 1103515245 + 12345) And &H7FFFFFFF
            Return CInt((state >> 8) And &HFFFF)
        End Function

    End Class

End Namespace
