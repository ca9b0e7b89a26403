' Runs an interactive, word-by-word spell check of a text in a Windows Forms dialog, using a
' Speller for dictionary checks plus session lists of ignored and changed words. The text is held
' in a StringBuilder, split into \w+ matches and walked with one index. ResumeSpellCheck advances
' that index until ProcessWord finds a misspelled or repeated word, fills the controls and stops
' to wait for a button. Each button handler edits the text or the session lists, rebuilds the
' match list, corrects the index for words added or removed, and resumes. On load, LoadLanguage
' runs first because every caption comes from its strings, including the mode markers that are
' compared against button text.
Imports System.Collections.Specialized
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Imports Karamasoft.WebControls.UltimateSpell

Imports System.Xml

Partial Public Class UltimateSpellDialog
    Inherits Form

    ''' <summary>
    ''' Working copy of the text, edited in place by Change and rebuilt by Change All; the caller
    ''' reads the result back through GetTextToSpellCheck.
    ''' </summary>
    Private textToSpellCheck As StringBuilder ' String
    ''' <summary>
    ''' Position in wordColl of the word being shown. It is -1 before the first ResumeSpellCheck,
    ''' which increments before it reads.
    ''' </summary>
    Private wordIdx As Integer
    Private anyChangesMade As Boolean
    Private activeSpeller As Speller
    ''' <summary>
    ''' Match positions refer to the text as it was when the matches were taken, so PopulateWordColl
    ''' must run again after every edit to textToSpellCheck.
    ''' </summary>
    Private wordColl As MatchCollection
    ''' <summary>
    ''' Words the user chose to skip for this session. ArrayList.Contains uses Equals, so matching
    ''' is exact and case-sensitive.
    ''' </summary>
    Private arrIgnoreAll As ArrayList ' String
    ''' <summary>
    ''' Words already replaced everywhere by Change All; ProcessWord skips later occurrences of
    ''' them.
    ''' </summary>
    Private arrChangeAll As ArrayList ' String

    ''' <summary>
    ''' Captions loaded by LoadLanguage. strDelete, strShowOptions and strHideOptions also serve as
    ''' state markers when compared with the current button text.
    ''' </summary>
    Private strNotInDictionary As String
    Private strMixedCase As String
    Private strRepeatedWord As String
    Private strNoSpellingSuggestions As String
    Private strSpellCheckComplete As String
    Private strClickOKToApplyChanges As String
    Private strLoading As String
    Private strChangeTo As String
    Private strSuggestions As String
    Private strIgnore As String
    Private strIgnoreAll As String
    Private strAddToDictionary As String
    Private strChange As String
    Private strChangeAll As String
    Private strDelete As String
    Private strDeleteAll As String
    Private strShowOptions As String
    Private strHideOptions As String
    Private strOK As String
    Private strCancel As String
    Private strIgnoreWordsInUppercase As String
    Private strIgnoreWordsInMixedCase As String
    Private strIgnoreWordsWithNumbers As String
    Private strIgnoreRepeatedWords As String
    Private strIgnoreInternetAddresses As String
    Private strIgnoreEmailAddresses As String
    Private strIgnoreFilenames As String
    Private strIgnoreHTMLTags As String

    Public Function GetTextToSpellCheck() As String
        Return textToSpellCheck.ToString()
    End Function

    ''' <summary>
    ''' Must be called before the form loads, because the Load handler reads
    ''' textToSpellCheck.Length.
    ''' </summary>
    Public Sub SetTextToSpellCheck(ByVal str As String)
        textToSpellCheck = New StringBuilder(str)
    End Sub

    Private Function GetCurrentWord() As String
        Return wordColl(wordIdx).Value
    End Function

    Private Sub PopulateWordColl()
        ' \w+ takes runs of letters, digits and underscores, so punctuation and spaces are never
        ' part of a word; "don't" yields "don" and "t".
        wordColl = Regex.Matches(textToSpellCheck.ToString(), "\w+")
    End Sub

    Private Function GetWordCount(ByVal str As String) As Integer
        Return Regex.Matches(str, "\w+").Count
    End Function

    ''' <summary>
    ''' A Speller error takes priority over the repeated-word message, so a word that is both
    ''' misspelled and repeated is labelled with its spelling error type.
    ''' </summary>
    Private Function GetSpellErrorType(ByVal spellErr As SpellError, ByVal repeatedWord As Boolean) As String
        If spellErr IsNot Nothing AndAlso spellErr.Type = SpellError.ErrorType.MixedCase Then
            Return strMixedCase
        ElseIf spellErr IsNot Nothing AndAlso spellErr.Type = SpellError.ErrorType.NotInDictionary Then
            Return strNotInDictionary
        ElseIf repeatedWord Then
            Return strRepeatedWord
        Else
            Return ""
        End If
    End Function

    Private Sub PopulateSpellErrorType(ByVal spellErr As SpellError, ByVal repeatedWord As Boolean)
        lblSpellErrorType.Text = GetSpellErrorType(spellErr, repeatedWord)

        ' txtChangeTo.Enabled acts as the mode flag, so the controls are only switched when the
        ' mode actually changes between repeated-word (delete) mode and normal (change) mode.
        ' btnChange.Text set here is later tested by btnChange_Click to choose deletion.
        If repeatedWord Then
            If txtChangeTo.Enabled Then
                txtChangeTo.Text = ""
                txtChangeTo.Enabled = False
                btnIgnoreAll.Enabled = False
                btnAddToDictionary.Enabled = False
                btnChange.Text = strDelete
                btnChangeAll.Text = strDeleteAll
                btnChangeAll.Enabled = False
            End If
        Else
            If Not txtChangeTo.Enabled Then
                txtChangeTo.Enabled = True
                btnIgnoreAll.Enabled = True
                btnAddToDictionary.Enabled = True
                btnChange.Text = strChange
                btnChangeAll.Text = strChangeAll
                btnChangeAll.Enabled = True
            End If
        End If
    End Sub

    Private Sub HighlightSpellError()
        ' After completion, or with empty text, there is no word to highlight.
        If wordColl Is Nothing OrElse wordIdx >= wordColl.Count Then
            Return
        End If

        txtSpellError.Focus()
        ' This selection is valid only while txtSpellError.Text equals textToSpellCheck, which
        ' Initialize and both change handlers keep true.
        txtSpellError.Select(wordColl(wordIdx).Index, wordColl(wordIdx).Length)
        txtSpellError.ScrollToCaret()
    End Sub

    Private Sub PopulateSpellErrorText(ByVal spellErr As SpellError, ByVal repeatedWord As Boolean)
        HighlightSpellError()

        ' For a repeated word spellErr may be Nothing, so it is only dereferenced in the
        ' non-repeated branch.
        If Not repeatedWord Then
            txtChangeTo.Text = spellErr.MisspelledWord
        Else
            txtChangeTo.Text = ""
        End If
    End Sub

    Private Sub PopulateSuggestions(ByVal spellErr As SpellError, ByVal repeatedWord As Boolean)
        ' A ListBox's Items cannot be changed while a DataSource is bound, so the binding is
        ' dropped before clearing.
        lbSuggestions.DataSource = Nothing
        lbSuggestions.Items.Clear()

        If spellErr IsNot Nothing AndAlso Not repeatedWord Then
            If spellErr.Suggestions.Count = 0 Then
                ' A placeholder entry; lbSuggestions_SelectedIndexChanged recognises it and does
                ' not copy it into txtChangeTo.
                lbSuggestions.Items.Add(strNoSpellingSuggestions)
            Else
                lbSuggestions.DataSource = spellErr.Suggestions
            End If
        End If
    End Sub

    Private Sub HandleSpellCheckComplete()
        ' After completion all action buttons are disabled, and HighlightSpellError skips the
        ' past-the-end wordIdx, so wordIdx is not used again.
        lblSpellErrorType.Font = New Font(lblSpellErrorType.Font, FontStyle.Bold)
        lblSpellErrorType.ForeColor = ColorTranslator.FromHtml("#009900")
        lblSpellErrorType.Text = strSpellCheckComplete

        If anyChangesMade Then
            lblSpellErrorType.Text &= (" " & strClickOKToApplyChanges)
        End If

        txtSpellError.Text = ""
        txtChangeTo.Text = ""
        lbSuggestions.DataSource = Nothing
        lbSuggestions.Items.Clear()
        btnIgnore.Enabled = False
        btnIgnoreAll.Enabled = False
        btnAddToDictionary.Enabled = False
        btnChange.Enabled = False
        btnChangeAll.Enabled = False
    End Sub

    Private Function ProcessWord(ByVal word As String) As Boolean
        Dim arrSpellErrors As ArrayList = activeSpeller.SpellCheck(word)
        Dim isSpellError As Boolean = (arrSpellErrors.Count > 0)
        ' The current word and the next are compared as exact strings, and whatever lies between
        ' them is ignored. So "the, the" counts as repeated but "The the" does not.
        Dim isRepeatedWord As Boolean = (Not activeSpeller.IgnoreRepeatedWords AndAlso wordIdx < wordColl.Count - 1 AndAlso wordColl(wordIdx).Value = wordColl(wordIdx + 1).Value)

        If isSpellError OrElse isRepeatedWord Then
            ' Both session lists are checked against the current word, so a word skipped here
            ' makes ProcessWord return False and the loop moves on.
            If Not arrIgnoreAll.Contains(word) Then
                If Not arrChangeAll.Contains(word) Then
                    Dim spellErr As SpellError

                    If isSpellError Then
                        spellErr = arrSpellErrors(0)
                    Else
                        spellErr = Nothing
                    End If

                    If isRepeatedWord Then
                        ' Moves to the second occurrence so that it is the one highlighted and, on
                        ' Delete, removed.
                        wordIdx += 1
                    End If

                    PopulateSpellErrorType(spellErr, isRepeatedWord)
                    PopulateSpellErrorText(spellErr, isRepeatedWord)
                    PopulateSuggestions(spellErr, isRepeatedWord)

                    Return True
                End If
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' Walks forward through words, looping while ProcessWord passes them, until a word needs
    ''' the user's attention or the list ends. It then returns and waits for a button click.
    ''' </summary>
    Public Sub ResumeSpellCheck()
        ' Incrementing before the bounds test lets a handler leave wordIdx on the word just
        ' handled, or one before it, and still resume at the next unhandled word.
        Do
            wordIdx += 1

            If wordIdx >= wordColl.Count Then
                HandleSpellCheckComplete()
                Return
            End If
        Loop Until ProcessWord(GetCurrentWord())
    End Sub

    Private Sub InsertIntoArray(ByVal al As ArrayList, ByVal str As String)
        ' Keeps each session list free of duplicates.
        If Not al.Contains(str) Then
            al.Add(str)
        End If
    End Sub

    ''' <summary>
    ''' Ignore only moves past this occurrence. For a repeated word wordIdx already points at the
    ''' second copy, so checking resumes after it.
    ''' </summary>
    Private Sub btnIgnore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnIgnore.Click
        ResumeSpellCheck()
    End Sub

    Private Sub btnIgnoreAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnIgnoreAll.Click
        InsertIntoArray(arrIgnoreAll, GetCurrentWord())
        ResumeSpellCheck()
    End Sub

    Private Sub btnAddToDictionary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddToDictionary.Click
        Dim word As String = wordColl(wordIdx).Value

        ' The word is appended to the file and added to the active Speller, which keeps the
        ' chosen options.
        AddWordToCustomDictionary(word, "..\..\UltimateSpellInclude\CustomDictionary\CustomEnglish.dic")
        activeSpeller.AddWord(word)

        ' Also skipped for the rest of this session regardless of the dictionary.
        InsertIntoArray(arrIgnoreAll, word)
        ResumeSpellCheck()
    End Sub

    Private Sub AddWordToCustomDictionary(ByVal word As String, ByVal customDic As String)
        ' FileMode.Append creates the file if it is missing. One word per line matches the format
        ' LoadCustomDictionary reads.
        Dim dicStream As New FileStream(customDic, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
        Dim sw As New StreamWriter(dicStream)
        sw.WriteLine(word)
        sw.Flush()
        sw.Close()
        dicStream.Close()
    End Sub

    ''' <summary>
    ''' The flag is read only by HandleSpellCheckComplete, to append the apply-changes hint.
    ''' </summary>
    Private Sub SetAnyChangesMade()
        If Not anyChangesMade Then
            anyChangesMade = True
        End If
    End Sub

    Private Sub btnChange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChange.Click
        Dim currentWord As String = GetCurrentWord()
        Dim newWord As String = txtChangeTo.Text
        Dim changeIdx As Integer = wordColl(wordIdx).Index
        Dim changeLength As Integer = wordColl(wordIdx).Length

        ' In delete mode the space before the repeated word is removed as well. For "the the cat"
        ' the second "the" is at index 4 with length 3, so the range becomes index 3 with length
        ' 4, and " the" is replaced by "" to give "the cat".
        If btnChange.Text = strDelete Then
            currentWord = (" " & currentWord)
            changeIdx -= 1
            changeLength += 1
        End If

        ' This StringBuilder.Replace overload only replaces inside the given range, so only this
        ' occurrence changes.
        textToSpellCheck.Replace(currentWord, newWord, changeIdx, changeLength)

        ' The index shifts by the change in word count. Deleting (0 words) gives -1: in the
        ' example above wordIdx goes from 1 to 0, and ResumeSpellCheck then moves to 1, which is
        ' now "cat". Replacing one word with "ice cream" gives +1, so the new second word is not
        ' checked again.
        wordIdx += (GetWordCount(newWord) - 1)
        txtSpellError.Text = textToSpellCheck.ToString()

        PopulateWordColl()
        SetAnyChangesMade()
        ResumeSpellCheck()
    End Sub

    Private Function ReplaceAllWholeWords(ByVal str As String, ByVal oldValue As String, ByVal newValue As String) As String
        ' oldValue comes from a \w+ match, so it holds no regex metacharacters, and \b limits
        ' replacement to whole words.
        Return Regex.Replace(str, "\b" & oldValue & "\b", newValue)
    End Function

    Private Sub btnChangeAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChangeAll.Click
        Dim currentWord As String = GetCurrentWord()
        Dim newWord As String = txtChangeTo.Text
        Dim changeIdx As Integer = wordColl(wordIdx).Index
        Dim leftClause As String
        Dim rightClause As String

        Dim leftText As String = ""
        Dim rightText As String

        ' The text is split at the current word so that the change in word count before it can be
        ' measured separately.
        If changeIdx > 0 Then
            leftText = textToSpellCheck.ToString(0, changeIdx)
        End If

        rightText = textToSpellCheck.ToString(changeIdx, textToSpellCheck.Length - changeIdx)

        InsertIntoArray(arrChangeAll, currentWord)
        leftClause = ReplaceAllWholeWords(leftText, currentWord, newWord)
        rightClause = ReplaceAllWholeWords(rightText, currentWord, newWord)
        textToSpellCheck = New StringBuilder(leftClause & rightClause)

        ' Example: "teh" occurs once before the current word and is changed to "of the". The left
        ' part gains one word and the current word adds one more, so wordIdx rises by 2 and lands
        ' on "the" of the current replacement.
        wordIdx += (GetWordCount(leftClause) - GetWordCount(leftText) + (GetWordCount(newWord) - 1))
        txtSpellError.Text = textToSpellCheck.ToString()

        PopulateWordColl()
        SetAnyChangesMade()
        ResumeSpellCheck()
    End Sub

    Private Sub lbSuggestions_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lbSuggestions.SelectedIndexChanged
        If lbSuggestions.SelectedItem IsNot Nothing Then
            Dim suggestion As String = lbSuggestions.SelectedItem.ToString()

            If suggestion <> strNoSpellingSuggestions Then
                txtChangeTo.Text = suggestion
            End If
        End If
    End Sub

    Private Sub Initialize()
        ' The Speller must exist before LoadCustomDictionary adds words to it.
        LoadDictionary("..\..\UltimateSpellInclude\Dictionary\en-US\en-US.dic")
        LoadCustomDictionary("..\..\UltimateSpellInclude\CustomDictionary\CustomEnglish.dic")

        PopulateWordColl()

        ' -1 so that the first ResumeSpellCheck starts at word 0.
        wordIdx = -1
        anyChangesMade = False
        arrIgnoreAll = New ArrayList()
        arrChangeAll = New ArrayList()

        txtSpellError.Text = textToSpellCheck.ToString()
    End Sub

    Private Sub UltimateSpellDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadLanguage("..\..\UltimateSpellInclude\Language\English.xml")

        ' With empty text the dictionaries are never loaded and the dialog goes straight to the
        ' completed state, leaving activeSpeller Nothing.
        If textToSpellCheck.Length <> 0 Then
            Initialize()
            ResumeSpellCheck()
        Else
            HandleSpellCheckComplete()
        End If
    End Sub

    Private Sub LoadDictionary(ByVal dic As String)
        activeSpeller = New Speller(dic)
    End Sub

    Private Sub LoadCustomDictionary(ByVal customDic As String)
        If File.Exists(customDic) Then
            Dim dicStream As New FileStream(customDic, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim sr As New StreamReader(dicStream)
            Dim word As String = sr.ReadLine()

            ' In VB, comparing a String with Nothing treats Nothing as "", so reading stops at end
            ' of file or at the first blank line.
            While word <> Nothing
                activeSpeller.AddWord(word)
                word = sr.ReadLine()
            End While

            sr.Close()
            dicStream.Close()
        End If
    End Sub

    Private Sub LoadLanguage(ByVal language As String)
        Dim doc As New XmlDocument()
        ' With no resolver, external DTDs and entities are not fetched while the file is parsed.
        doc.XmlResolver = Nothing

        doc.Load(language)

        Dim formElements As New NameValueCollection()
        Dim itemList As XmlNodeList = doc.DocumentElement.ChildNodes

        ' Each child of the root element is expected to carry "key" and "value" attributes, and
        ' both are trimmed.
        For Each item As XmlNode In itemList
            formElements.Add(item.Attributes.GetNamedItem("key").Value.Trim(), item.Attributes.GetNamedItem("value").Value.Trim())
        Next

        ' NameValueCollection.Get returns Nothing for a missing key and comma-joins the values of
        ' a duplicated key.
        strNotInDictionary = formElements.Get("NotInDictionary")
        strMixedCase = formElements.Get("MixedCase")
        strRepeatedWord = formElements.Get("RepeatedWord")
        strNoSpellingSuggestions = formElements.Get("NoSpellingSuggestions")
        strSpellCheckComplete = formElements.Get("SpellCheckComplete")
        strClickOKToApplyChanges = formElements.Get("ClickOKToApplyChanges")
        strLoading = formElements.Get("Loading")
        strChangeTo = formElements.Get("ChangeTo")
        strSuggestions = formElements.Get("Suggestions")
        strIgnore = formElements.Get("Ignore")
        strIgnoreAll = formElements.Get("IgnoreAll")
        strAddToDictionary = formElements.Get("AddToDictionary")
        strChange = formElements.Get("Change")
        strChangeAll = formElements.Get("ChangeAll")
        strDelete = formElements.Get("Delete")
        strDeleteAll = formElements.Get("DeleteAll")
        strShowOptions = formElements.Get("ShowOptions")
        strHideOptions = formElements.Get("HideOptions")
        strOK = formElements.Get("OK")
        strCancel = formElements.Get("Cancel")
        strIgnoreWordsInUppercase = formElements.Get("IgnoreWordsInUppercase")
        strIgnoreWordsInMixedCase = formElements.Get("IgnoreWordsInMixedCase")
        strIgnoreWordsWithNumbers = formElements.Get("IgnoreWordsWithNumbers")
        strIgnoreRepeatedWords = formElements.Get("IgnoreRepeatedWords")
        strIgnoreInternetAddresses = formElements.Get("IgnoreInternetAddresses")
        strIgnoreEmailAddresses = formElements.Get("IgnoreEmailAddresses")
        strIgnoreFilenames = formElements.Get("IgnoreFilenames")
        strIgnoreHTMLTags = formElements.Get("IgnoreHTMLTags")

        lblSpellErrorType.Text = strLoading
        lblChangeTo.Text = strChangeTo
        lblSuggestions.Text = strSuggestions
        btnIgnore.Text = strIgnore
        btnIgnoreAll.Text = strIgnoreAll
        btnAddToDictionary.Text = strAddToDictionary
        btnChange.Text = strChange
        btnChangeAll.Text = strChangeAll
        btnOK.Text = strOK
        btnCancel.Text = strCancel
        btnShowHideOptions.Text = strShowOptions
        cbIgnoreWordsInUppercase.Text = strIgnoreWordsInUppercase
        cbIgnoreWordsInMixedCase.Text = strIgnoreWordsInMixedCase
        cbIgnoreWordsWithNumbers.Text = strIgnoreWordsWithNumbers
        cbIgnoreRepeatedWords.Text = strIgnoreRepeatedWords
        cbIgnoreInternetAddresses.Text = strIgnoreInternetAddresses
        cbIgnoreEmailAddresses.Text = strIgnoreEmailAddresses
        cbIgnoreFilenames.Text = strIgnoreFilenames
        cbIgnoreHTMLTags.Text = strIgnoreHTMLTags
    End Sub

    Private Sub txtSpellError_Clicked(ByVal sender As Object, ByVal e As EventArgs) Handles txtSpellError.Click
        HighlightSpellError()
    End Sub

    Private Sub txtSpellError_DoubleClicked(ByVal sender As Object, ByVal e As EventArgs) Handles txtSpellError.DoubleClick
        HighlightSpellError()
    End Sub

    Private Sub btnShowHideOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowHideOptions.Click
        ' The window grows or shrinks by the options group height plus 6 pixels of margin. The
        ' caption records which state the window is in.
        Dim incHeight As Integer = gbSpellingOptions.Height + 6

        If btnShowHideOptions.Text = strShowOptions Then
            btnShowHideOptions.Text = strHideOptions
            Height += incHeight
        ElseIf btnShowHideOptions.Text = strHideOptions Then
            btnShowHideOptions.Text = strShowOptions
            Height -= incHeight
        End If
    End Sub

    Private Sub cbIgnoreWordsInUppercase_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbIgnoreWordsInUppercase.CheckedChanged
        ' The check boxes can raise CheckedChanged before Initialize creates the Speller, so the
        ' guard avoids a null reference. A change applies to words checked after it.
        If activeSpeller IsNot Nothing Then
            activeSpeller.IgnoreWordsInUpperCase = cbIgnoreWordsInUppercase.Checked
        End If
    End Sub

    Private Sub cbIgnoreWordsInMixedCase_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbIgnoreWordsInMixedCase.CheckedChanged
        If activeSpeller IsNot Nothing Then
            activeSpeller.IgnoreWordsInMixedCase = cbIgnoreWordsInMixedCase.Checked
        End If
    End Sub

    Private Sub cbIgnoreWordsWithNumbers_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbIgnoreWordsWithNumbers.CheckedChanged
        If activeSpeller IsNot Nothing Then
            activeSpeller.IgnoreWordsWithNumbers = cbIgnoreWordsWithNumbers.Checked
        End If
    End Sub

    Private Sub cbIgnoreRepeatedWords_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbIgnoreRepeatedWords.CheckedChanged
        If activeSpeller IsNot Nothing Then
            activeSpeller.IgnoreRepeatedWords = cbIgnoreRepeatedWords.Checked
        End If
    End Sub

    Private Sub cbIgnoreInternetAddresses_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbIgnoreInternetAddresses.CheckedChanged
        If activeSpeller IsNot Nothing Then
            activeSpeller.IgnoreInternetAddresses = cbIgnoreInternetAddresses.Checked
        End If
    End Sub

    Private Sub cbIgnoreEmailAddresses_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbIgnoreEmailAddresses.CheckedChanged
        If activeSpeller IsNot Nothing Then
            activeSpeller.IgnoreEmailAddresses = cbIgnoreEmailAddresses.Checked
        End If
    End Sub

    Private Sub cbIgnoreFilenames_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbIgnoreFilenames.CheckedChanged
        If activeSpeller IsNot Nothing Then
            activeSpeller.IgnoreFilenames = cbIgnoreFilenames.Checked
        End If
    End Sub

    Private Sub cbIgnoreHTMLTags_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbIgnoreHTMLTags.CheckedChanged
        If activeSpeller IsNot Nothing Then
            activeSpeller.IgnoreHtmlTags = cbIgnoreHTMLTags.Checked
        End If
    End Sub
End Class
