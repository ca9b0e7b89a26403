Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports WinFormsVB
Imports Xunit

''' <summary>
''' Drives the spell-check dialog and the main window as a user would. Each test runs in a
''' temporary folder laid out like the project, since the dialog opens
''' ..\..\UltimateSpellInclude from the working directory.
''' </summary>
Public Class SpellCheckTests
    Implements IDisposable

    Private ReadOnly oldDirectory As String = Environment.CurrentDirectory
    ''' <summary>
    ''' Each test instance gets its own random folder under the temp path, so tests never share
    ''' copied dictionaries or custom-dictionary writes.
    ''' </summary>
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private dialog As UltimateSpellDialog

    Public Sub New()
        ' Walks four levels up from the test output folder to src; the copy lands at
        ' root\UltimateSpellInclude, which is ..\..\UltimateSpellInclude as seen from
        ' root\bin\Debug.
        Dim include As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "UltimateSpellInclude")
        For Each source As String In Directory.GetFiles(include, "*", SearchOption.AllDirectories)
            ' Cuts the include prefix and its separator to keep the relative path, so
            ' include\a\b.dic becomes root\UltimateSpellInclude\a\b.dic.
            Dim target As String = Path.Combine(root, "UltimateSpellInclude", source.Substring(include.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(source, target)
        Next
        ' The folder must exist before it can become the working directory.
        Directory.CreateDirectory(Path.Combine(root, "bin", "Debug"))
        Environment.CurrentDirectory = Path.Combine(root, "bin", "Debug")
    End Sub

    ''' <summary>
    ''' Dispose closes any open dialog first, then restores the working directory saved at
    ''' construction and deletes the whole temporary tree recursively.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If dialog IsNot Nothing Then dialog.Dispose()
        Environment.CurrentDirectory = oldDirectory
        Directory.Delete(root, True)
    End Sub

    Private Sub Open(ByVal text As String)
        ' Each Open disposes the previous dialog, so a test that opens several texts keeps only
        ' one dialog alive.
        If dialog IsNot Nothing Then dialog.Dispose()
        dialog = New UltimateSpellDialog()
        ' Assertions after each Open read the dialog straight away, with no click in between.
        dialog.SetTextToSpellCheck(text)
        dialog.Show()
    End Sub

    Private Function Find(Of T As Control)(ByVal name As String) As T
        ' The search goes into nested containers; indexing item 0 throws when no control has that
        ' name, which fails the test.
        Return CType(dialog.Controls.Find(name, True)(0), T)
    End Function

    Private Sub Click(ByVal name As String)
        Find(Of Button)(name).PerformClick()
    End Sub

    Private Sub ClickSpellErrorText()
        ' OnClick is protected on Control, so reflection is used to raise the text box's Click
        ' event as a mouse click would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Find(Of TextBox)("txtSpellError"), {EventArgs.Empty})
    End Sub

    ''' <summary>The error label, then the word selected in the text and where it starts.</summary>
    Private Function Flagged() As String
        Dim txtSpellError As TextBox = Find(Of TextBox)("txtSpellError")
        ' Gives strings such as "Not in Dictionary: teh@15": label text, selected word, then its
        ' start index.
        Return Find(Of Label)("lblSpellErrorType").Text & " " & txtSpellError.SelectedText & "@" & txtSpellError.SelectionStart
    End Function

    Private Function Suggestions() As String()
        Return Find(Of ListBox)("lbSuggestions").Items.Cast(Of Object)().Select(Function(item) item.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub WholeTextFlagsFirstUnknownWordWithSuggestions()
        ' "The cat sat on " is 15 characters, so "teh" starts at 15.
        Open("The cat sat on teh mat.")

        Assert.Equal("Not in Dictionary: teh@15", Flagged())
        Assert.Equal({"the", "teeth"}, Suggestions())
        Assert.Equal("the", Find(Of TextBox)("txtChangeTo").Text)

        ' Each correct word is passed over without waiting, however many come before an error.
        Open(String.Join(" ", Enumerable.Repeat("the cat", 20000)) & " teh")
        ' 20000 copies of "the cat" (7 characters) joined by 19999 spaces take 159999 characters,
        ' and the last space puts "teh" at 160000.
        Assert.Equal("Not in Dictionary: teh@160000", Flagged())
    End Sub

    <Fact>
    Public Sub IgnoreMovesOnAndIgnoreAllSkipsLaterOccurrences()
        Open("wrld teh wrld teh")

        Assert.Equal("Not in Dictionary: wrld@0", Flagged())
        Click("btnIgnore")
        Assert.Equal("Not in Dictionary: teh@5", Flagged())
        ' Ignore All on "teh" makes the later "teh" at 14 pass unflagged, so the next stop is the
        ' second "wrld" at 9.
        Click("btnIgnoreAll")
        Assert.Equal("Not in Dictionary: wrld@9", Flagged())
        Click("btnIgnore")
        Assert.Equal("Spell check complete.", Find(Of Label)("lblSpellErrorType").Text)
    End Sub

    <Fact>
    Public Sub AddToDictionaryWritesCustomDictionaryAndIsKnownNextTime()
        Open("zzqx MixedCase")
        ' Checked first so that "MixedCase" is not flagged once "zzqx" has been added.
        Find(Of CheckBox)("cbIgnoreWordsInMixedCase").Checked = True
        Click("btnAddToDictionary")
        Assert.Equal("Spell check complete.", Find(Of Label)("lblSpellErrorType").Text)

        Assert.Equal("zzqx" & Environment.NewLine, File.ReadAllText(Path.Combine(root, "UltimateSpellInclude", "CustomDictionary", "CustomEnglish.dic")))
        ' A new dialog instance also knows "zzqx", so the added word outlives the dialog that
        ' added it.
        Open("zzqx cat")
        Assert.Equal("Spell check complete.", Find(Of Label)("lblSpellErrorType").Text)
    End Sub

    <Fact>
    Public Sub ChangeTakesPickedSuggestionOrTypedWordsAndGoesOnAfterThem()
        Open("teh wrld vvkq")
        ' Index 1 is "teeth" in the suggestion list for "teh".
        Find(Of ListBox)("lbSuggestions").SelectedIndex = 1
        Click("btnChange")

        Assert.Equal("teeth wrld vvkq", dialog.GetTextToSpellCheck())
        Assert.Equal("Not in Dictionary: wrld@6", Flagged())
        Find(Of TextBox)("txtChangeTo").Text = "big zzqx"
        Click("btnChange")
        ' The typed words replace "wrld" whole, and "zzqx" inside them is not flagged; "teeth big
        ' zzqx " is 15 characters, so "vvkq" is next at 15.
        Assert.Equal("teeth big zzqx vvkq", dialog.GetTextToSpellCheck())
        Assert.Equal("Not in Dictionary: vvkq@15", Flagged())
    End Sub

    <Fact>
    Public Sub ChangeAllReplacesEveryOccurrenceAndGoesOnAtNextWord()
        Open("wrld teh wrld zzqx wrld")
        ' Two Ignores move the selection to the second "wrld", at 9.
        Click("btnIgnore")
        Click("btnIgnore")
        Find(Of TextBox)("txtChangeTo").Text = "new vvkq"
        Click("btnChangeAll")

        ' Change All also replaces the "wrld" before the current one.
        Assert.Equal("new vvkq teh new vvkq zzqx new vvkq", dialog.GetTextToSpellCheck())
        ' "new vvkq teh new vvkq " is 22 characters, and the inserted "vvkq" words are passed
        ' over.
        Assert.Equal("Not in Dictionary: zzqx@22", Flagged())
    End Sub

    <Fact>
    Public Sub RepeatedWordIsDeletedWithTheSpaceBeforeIt()
        Open("the cat cat sat")

        ' "the cat " is 8 characters; the second "cat" is the one flagged.
        Assert.Equal("Repeated Word: cat@8", Flagged())
        Assert.Equal("Delete", Find(Of Button)("btnChange").Text)
        Assert.Equal("Delete All", Find(Of Button)("btnChangeAll").Text)
        Assert.False(Find(Of TextBox)("txtChangeTo").Enabled)
        Click("btnChange")
        ' The space before the deleted word goes with it, leaving single spaces.
        Assert.Equal("the cat sat", dialog.GetTextToSpellCheck())
    End Sub

    <Fact>
    Public Sub OptionBoxesChangeWhatIsFlagged()
        ' Under the starting options "ABCX" is skipped as upper case, "abc1" as having a digit,
        ' and the second "the" would be flagged as repeated.
        Open("MixedCase ABCX abc1 the the MixedCase")

        Assert.Equal("Mixed Case: MixedCase@0", Flagged())
        Find(Of CheckBox)("cbIgnoreWordsInMixedCase").Checked = True
        Find(Of CheckBox)("cbIgnoreWordsInUppercase").Checked = False
        Find(Of CheckBox)("cbIgnoreWordsWithNumbers").Checked = False
        Find(Of CheckBox)("cbIgnoreRepeatedWords").Checked = True
        ' After the options change, checking goes on with the new rules: the upper-case and digit
        ' words are now flagged, while the repeated "the" and the second "MixedCase" are not.
        Click("btnIgnore")
        Assert.Equal("Not in Dictionary: ABCX@10", Flagged())
        Click("btnIgnore")
        Assert.Equal("Not in Dictionary: abc1@15", Flagged())
        Click("btnIgnore")
        Assert.Equal("Spell check complete.", Find(Of Label)("lblSpellErrorType").Text)
    End Sub

    <Fact>
    Public Sub CompletionAsksForOKOnlyAfterAChange()
        ' Empty text ends the check at once, with the label in green.
        Open("")
        Dim label As Label = Find(Of Label)("lblSpellErrorType")
        Assert.Equal("Spell check complete.", label.Text)
        Assert.Equal(ColorTranslator.FromHtml("#009900"), label.ForeColor)
        ' No assertion follows; with nothing changed the click only has to finish without
        ' throwing.
        ClickSpellErrorText()

        Open("teh")
        Click("btnChange")
        ClickSpellErrorText()
        Assert.Equal("Spell check complete. Click OK to apply changes.", Find(Of Label)("lblSpellErrorType").Text)
        ' Once the check is complete, every action button must be disabled.
        For Each name As String In {"btnIgnore", "btnIgnoreAll", "btnAddToDictionary", "btnChange", "btnChangeAll"}
            Assert.False(Find(Of Button)(name).Enabled, name)
        Next
    End Sub

    <Fact>
    Public Sub NoSuggestionsEntryLeavesChangeToAsItWas()
        Open("zzqx")

        Assert.Equal({"(no spelling suggestions)"}, Suggestions())
        ' Picking the placeholder entry must not copy it into the change box, which keeps the
        ' misspelled word.
        Find(Of ListBox)("lbSuggestions").SelectedIndex = 0
        Assert.Equal("zzqx", Find(Of TextBox)("txtChangeTo").Text)
    End Sub

    <Fact>
    Public Sub ShowAndHideOptionsResizeTheDialog()
        Open("cat")
        Dim height As Integer = dialog.Height
        ' The dialog is expected to grow by the options group's height plus 6 pixels.
        Dim grow As Integer = Find(Of GroupBox)("gbSpellingOptions").Height + 6

        Click("btnShowHideOptions")
        Assert.Equal(height + grow, dialog.Height)
        Assert.Equal("Hide Options...", Find(Of Button)("btnShowHideOptions").Text)
        Click("btnShowHideOptions")
        Assert.Equal(height, dialog.Height)
    End Sub

    ''' <summary>
    ''' Selects the last word of "teh cat teh" in the main window, clicks Spell Check, and in the
    ''' modal dialog clicks Change and then closeWith. Returns the main window's text.
    ''' </summary>
    Private Function SpellCheckSelectionInForm1(ByVal closeWith As String) As String
        Using main As New Form1()
            main.Show()
            Dim box As TextBox = CType(main.Controls.Find("txtToSpellCheck", True)(0), TextBox)
            box.Text = "teh cat teh"
            ' Selects the last "teh", characters 8 to 10.
            box.Select(8, 3)

            ' Declared first so the lambda can refer to itself and unhook after its first run.
            Dim answer As EventHandler = Nothing
            answer = Sub(sender, e)
                         ' The dialog is stored in the field so Find and Click work on it and
                         ' Dispose cleans it up.
                         dialog = Application.OpenForms.OfType(Of UltimateSpellDialog)().FirstOrDefault()
                         If dialog IsNot Nothing Then
                             RemoveHandler Application.Idle, answer
                             Click("btnChange")
                             Click(closeWith)
                         End If
                     End Sub
            ' Spell Check opens the dialog modally; Idle fires inside that modal loop, which is
            ' where the clicks happen.
            AddHandler Application.Idle, answer
            CType(main.Controls.Find("btnSpellCheck", True)(0), Button).PerformClick()
            ' Read after the modal call returns.
            Return box.Text
        End Using
    End Function

    <Fact>
    Public Sub Form1AppliesTheSelectionOnOKAndNothingOnCancel()
        ' Only the selected "teh" is replaced; the first one stays as it was.
        Assert.Equal("teh cat the", SpellCheckSelectionInForm1("btnOK"))
        Assert.Equal("teh cat teh", SpellCheckSelectionInForm1("btnCancel"))
    End Sub
End Class
