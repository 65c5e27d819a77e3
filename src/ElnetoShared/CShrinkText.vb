Imports System.Text.RegularExpressions

Namespace Global.ElnetoShared

    ''' <summary>
    ''' Makes a message shorter for a small screen. Each option left off changes nothing; they
    ''' are applied in an order that keeps each one's effect: the original message is clipped
    ''' first, then words are translated, then vowels and white space are taken out.
    ''' </summary>
    Public Class CShrinkText

        Public Property TakeOutBasicWhiteSpace As Boolean
        Public Property TakeOutWhiteSpace As Boolean
        Public Property TakeOutVowels As Boolean
        Public Property TakeOutOriginalMessage As Boolean
        Public Property OriginalMessageMarker As String = ""
        Public Property BasicIMTranslationsWanted As Boolean

        ' Common instant message forms, phrases before the words they contain.
        Private Shared ReadOnly s_translations As String(,) = {
            {"as soon as possible", "asap"}, {"by the way", "btw"}, {"for your information", "fyi"},
            {"in my opinion", "imo"}, {"talk to you later", "ttyl"}, {"see you", "cu"},
            {"please", "pls"}, {"thanks", "thx"}, {"people", "ppl"}, {"message", "msg"},
            {"tomorrow", "2moro"}, {"tonight", "2nite"}, {"today", "2day"}, {"great", "gr8"},
            {"later", "l8r"}, {"before", "b4"}, {"because", "cuz"}, {"you", "u"}, {"your", "ur"},
            {"are", "r"}, {"for", "4"}, {"to", "2"}, {"be", "b"}, {"and", "&"}, {"with", "w/"}}

        Public Function Execute(ByVal text As String) As String
            If TakeOutOriginalMessage AndAlso OriginalMessageMarker <> "" Then
                Dim at As Integer = text.IndexOf(OriginalMessageMarker, StringComparison.OrdinalIgnoreCase)
                If at >= 0 Then text = text.Substring(0, at)
            End If
            If BasicIMTranslationsWanted Then
                For i As Integer = 0 To s_translations.GetUpperBound(0)
                    text = Regex.Replace(text, "\b" & s_translations(i, 0).Replace(" ", "\s+") & "\b", s_translations(i, 1), RegexOptions.IgnoreCase)
                Next
            End If
            If TakeOutVowels Then
                ' A vowel that begins a word stays, so that "I" or "a" is not lost.
                text = Regex.Replace(text, "(?<=\w)[aeiou]", "", RegexOptions.IgnoreCase)
            End If
            If TakeOutBasicWhiteSpace Then
                text = Regex.Replace(text, "\s+", " ").Trim()
            End If
            If TakeOutWhiteSpace Then
                text = Regex.Replace(text.Trim(), "\s+(\S?)", Function(m) m.Groups(1).Value.ToUpper())
                If text <> "" Then text = Char.ToUpper(text(0)) & text.Substring(1)
            End If
            Return text
        End Function

    End Class

End Namespace
