' Stand-in for the outside speller library that UltimateSpellDialog imports: only the members
' that the dialog calls. Checking and suggestions are handed on to WeCantSpell.Hunspell.
Imports System.IO
Imports System.Text.RegularExpressions
Imports WeCantSpell.Hunspell

Namespace Karamasoft.WebControls.UltimateSpell

    Public Class SpellError
        Public Enum ErrorType
            MixedCase
            NotInDictionary
        End Enum

        Public Property Type As ErrorType
        Public Property MisspelledWord As String
        Public Property Suggestions As List(Of String)
    End Class

    Public Class Speller
        Private ReadOnly dictionary As WordList

        ' Each starts as its option box in UltimateSpellDialog.Designer.vb.
        Public Property IgnoreWordsInUpperCase As Boolean = True
        Public Property IgnoreWordsInMixedCase As Boolean = False
        Public Property IgnoreWordsWithNumbers As Boolean = True
        Public Property IgnoreRepeatedWords As Boolean = False
        Public Property IgnoreInternetAddresses As Boolean = True
        Public Property IgnoreEmailAddresses As Boolean = True
        Public Property IgnoreFilenames As Boolean = True
        Public Property IgnoreHtmlTags As Boolean = True

        ''' <summary>
        ''' Loads the dictionary file, one word a line.
        ''' </summary>
        Public Sub New(ByVal dic As String)
            dictionary = WordList.CreateFromWords(File.ReadAllLines(dic).Select(Function(w) w.Trim()).Where(Function(w) w <> ""))
        End Sub

        Public Sub AddWord(ByVal word As String)
            dictionary.Add(word)
        End Sub

        ''' <summary>
        ''' Returns a SpellError for each word of the text that needs the user's attention.
        ''' </summary>
        Public Function SpellCheck(ByVal text As String) As ArrayList
            Dim errors As New ArrayList()

            ' Skipped spans become spaces, so their parts are not checked as words.
            If IgnoreHtmlTags Then text = Regex.Replace(text, "<[^<>]+>", " ")
            If IgnoreEmailAddresses Then text = Regex.Replace(text, "[\w.+-]+@\w[\w-]*(\.[\w-]+)+", " ")
            If IgnoreInternetAddresses Then text = Regex.Replace(text, "\b(\w+://|www\.)\S+", " ")
            If IgnoreFilenames Then text = Regex.Replace(text, "(\w:)?[\w\\/.-]*\w\.[A-Za-z0-9]{1,4}\b", " ")

            For Each m As Match In Regex.Matches(text, "\w+")
                Dim word As String = m.Value
                Dim upperCase As Boolean = (word = word.ToUpper() AndAlso word <> word.ToLower())
                Dim mixedCase As Boolean = (Not upperCase AndAlso word.Substring(1) <> word.Substring(1).ToLower())

                If IgnoreWordsWithNumbers AndAlso Regex.IsMatch(word, "\d") Then Continue For
                If IgnoreWordsInUpperCase AndAlso upperCase Then Continue For
                If IgnoreWordsInMixedCase AndAlso mixedCase Then Continue For

                If Not dictionary.Check(word) Then
                    Dim spellErr As New SpellError()
                    spellErr.Type = If(mixedCase, SpellError.ErrorType.MixedCase, SpellError.ErrorType.NotInDictionary)
                    spellErr.MisspelledWord = word
                    spellErr.Suggestions = dictionary.Suggest(word).ToList()
                    errors.Add(spellErr)
                End If
            Next

            Return errors
        End Function
    End Class
End Namespace
