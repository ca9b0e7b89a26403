<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UltimateSpellDialog
    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer = Nothing

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnShowHideOptions = New System.Windows.Forms.Button()
        Me.txtSpellError = New System.Windows.Forms.TextBox()
        Me.btnChangeAll = New System.Windows.Forms.Button()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.btnAddToDictionary = New System.Windows.Forms.Button()
        Me.lbSuggestions = New System.Windows.Forms.ListBox()
        Me.gbSpellingOptions = New System.Windows.Forms.GroupBox()
        Me.cbIgnoreHTMLTags = New System.Windows.Forms.CheckBox()
        Me.cbIgnoreFilenames = New System.Windows.Forms.CheckBox()
        Me.cbIgnoreEmailAddresses = New System.Windows.Forms.CheckBox()
        Me.cbIgnoreInternetAddresses = New System.Windows.Forms.CheckBox()
        Me.cbIgnoreWordsInUppercase = New System.Windows.Forms.CheckBox()
        Me.cbIgnoreWordsInMixedCase = New System.Windows.Forms.CheckBox()
        Me.cbIgnoreWordsWithNumbers = New System.Windows.Forms.CheckBox()
        Me.cbIgnoreRepeatedWords = New System.Windows.Forms.CheckBox()
        Me.txtChangeTo = New System.Windows.Forms.TextBox()
        Me.btnIgnoreAll = New System.Windows.Forms.Button()
        Me.btnIgnore = New System.Windows.Forms.Button()
        Me.lblSuggestions = New System.Windows.Forms.Label()
        Me.lblChangeTo = New System.Windows.Forms.Label()
        Me.lblSpellErrorType = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.gbSpellingOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnShowHideOptions
        '
        Me.btnShowHideOptions.Location = New System.Drawing.Point(6, 273)
        Me.btnShowHideOptions.Name = "btnShowHideOptions"
        Me.btnShowHideOptions.Size = New System.Drawing.Size(102, 23)
        Me.btnShowHideOptions.TabIndex = 11
        Me.btnShowHideOptions.Text = "Show Options..."
        '
        'txtSpellError
        '
        Me.txtSpellError.BackColor = System.Drawing.Color.White
        Me.txtSpellError.HideSelection = False
        Me.txtSpellError.Location = New System.Drawing.Point(6, 20)
        Me.txtSpellError.MaxLength = 0
        Me.txtSpellError.Multiline = True
        Me.txtSpellError.Name = "txtSpellError"
        Me.txtSpellError.ReadOnly = True
        Me.txtSpellError.Size = New System.Drawing.Size(320, 82)
        Me.txtSpellError.TabIndex = 0
        '
        'btnChangeAll
        '
        Me.btnChangeAll.Location = New System.Drawing.Point(333, 158)
        Me.btnChangeAll.Name = "btnChangeAll"
        Me.btnChangeAll.Size = New System.Drawing.Size(102, 23)
        Me.btnChangeAll.TabIndex = 10
        Me.btnChangeAll.Text = "Change All"
        '
        'btnChange
        '
        Me.btnChange.Location = New System.Drawing.Point(333, 128)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(102, 23)
        Me.btnChange.TabIndex = 9
        Me.btnChange.Text = "Change"
        '
        'btnAddToDictionary
        '
        Me.btnAddToDictionary.Location = New System.Drawing.Point(333, 80)
        Me.btnAddToDictionary.Name = "btnAddToDictionary"
        Me.btnAddToDictionary.Size = New System.Drawing.Size(102, 23)
        Me.btnAddToDictionary.TabIndex = 8
        Me.btnAddToDictionary.Text = "Add To Dictionary"
        '
        'lbSuggestions
        '
        Me.lbSuggestions.Location = New System.Drawing.Point(6, 179)
        Me.lbSuggestions.Name = "lbSuggestions"
        Me.lbSuggestions.Size = New System.Drawing.Size(320, 82)
        Me.lbSuggestions.TabIndex = 5
        '
        'gbSpellingOptions
        '
        Me.gbSpellingOptions.Controls.Add(Me.cbIgnoreHTMLTags)
        Me.gbSpellingOptions.Controls.Add(Me.cbIgnoreFilenames)
        Me.gbSpellingOptions.Controls.Add(Me.cbIgnoreEmailAddresses)
        Me.gbSpellingOptions.Controls.Add(Me.cbIgnoreInternetAddresses)
        Me.gbSpellingOptions.Controls.Add(Me.cbIgnoreWordsInUppercase)
        Me.gbSpellingOptions.Controls.Add(Me.cbIgnoreWordsInMixedCase)
        Me.gbSpellingOptions.Controls.Add(Me.cbIgnoreWordsWithNumbers)
        Me.gbSpellingOptions.Controls.Add(Me.cbIgnoreRepeatedWords)
        Me.gbSpellingOptions.Location = New System.Drawing.Point(6, 302)
        Me.gbSpellingOptions.Margin = New System.Windows.Forms.Padding(0)
        Me.gbSpellingOptions.Name = "gbSpellingOptions"
        Me.gbSpellingOptions.Padding = New System.Windows.Forms.Padding(0)
        Me.gbSpellingOptions.Size = New System.Drawing.Size(429, 117)
        Me.gbSpellingOptions.TabIndex = 14
        Me.gbSpellingOptions.TabStop = False
        '
        'cbIgnoreHTMLTags
        '
        Me.cbIgnoreHTMLTags.AutoSize = True
        Me.cbIgnoreHTMLTags.Checked = True
        Me.cbIgnoreHTMLTags.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIgnoreHTMLTags.Location = New System.Drawing.Point(217, 88)
        Me.cbIgnoreHTMLTags.Name = "cbIgnoreHTMLTags"
        Me.cbIgnoreHTMLTags.Size = New System.Drawing.Size(116, 17)
        Me.cbIgnoreHTMLTags.TabIndex = 22
        Me.cbIgnoreHTMLTags.Text = "Ignore HTML Tags"
        '
        'cbIgnoreFilenames
        '
        Me.cbIgnoreFilenames.AutoSize = True
        Me.cbIgnoreFilenames.Checked = True
        Me.cbIgnoreFilenames.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIgnoreFilenames.Location = New System.Drawing.Point(217, 65)
        Me.cbIgnoreFilenames.Name = "cbIgnoreFilenames"
        Me.cbIgnoreFilenames.Size = New System.Drawing.Size(106, 17)
        Me.cbIgnoreFilenames.TabIndex = 21
        Me.cbIgnoreFilenames.Text = "Ignore Filenames"
        '
        'cbIgnoreEmailAddresses
        '
        Me.cbIgnoreEmailAddresses.AutoSize = True
        Me.cbIgnoreEmailAddresses.Checked = True
        Me.cbIgnoreEmailAddresses.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIgnoreEmailAddresses.Location = New System.Drawing.Point(217, 42)
        Me.cbIgnoreEmailAddresses.Name = "cbIgnoreEmailAddresses"
        Me.cbIgnoreEmailAddresses.Size = New System.Drawing.Size(136, 17)
        Me.cbIgnoreEmailAddresses.TabIndex = 20
        Me.cbIgnoreEmailAddresses.Text = "Ignore Email Addresses"
        '
        'cbIgnoreInternetAddresses
        '
        Me.cbIgnoreInternetAddresses.AutoSize = True
        Me.cbIgnoreInternetAddresses.Checked = True
        Me.cbIgnoreInternetAddresses.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIgnoreInternetAddresses.Location = New System.Drawing.Point(217, 19)
        Me.cbIgnoreInternetAddresses.Name = "cbIgnoreInternetAddresses"
        Me.cbIgnoreInternetAddresses.Size = New System.Drawing.Size(147, 17)
        Me.cbIgnoreInternetAddresses.TabIndex = 19
        Me.cbIgnoreInternetAddresses.Text = "Ignore Internet Addresses"
        '
        'cbIgnoreWordsInUppercase
        '
        Me.cbIgnoreWordsInUppercase.AutoSize = True
        Me.cbIgnoreWordsInUppercase.Checked = True
        Me.cbIgnoreWordsInUppercase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIgnoreWordsInUppercase.Location = New System.Drawing.Point(6, 19)
        Me.cbIgnoreWordsInUppercase.Name = "cbIgnoreWordsInUppercase"
        Me.cbIgnoreWordsInUppercase.Size = New System.Drawing.Size(157, 17)
        Me.cbIgnoreWordsInUppercase.TabIndex = 15
        Me.cbIgnoreWordsInUppercase.Text = "Ignore Words In Uppercase"
        '
        'cbIgnoreWordsInMixedCase
        '
        Me.cbIgnoreWordsInMixedCase.AutoSize = True
        Me.cbIgnoreWordsInMixedCase.Location = New System.Drawing.Point(6, 42)
        Me.cbIgnoreWordsInMixedCase.Name = "cbIgnoreWordsInMixedCase"
        Me.cbIgnoreWordsInMixedCase.Size = New System.Drawing.Size(160, 17)
        Me.cbIgnoreWordsInMixedCase.TabIndex = 16
        Me.cbIgnoreWordsInMixedCase.Text = "Ignore Words In Mixed Case"
        '
        'cbIgnoreWordsWithNumbers
        '
        Me.cbIgnoreWordsWithNumbers.AutoSize = True
        Me.cbIgnoreWordsWithNumbers.Checked = True
        Me.cbIgnoreWordsWithNumbers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIgnoreWordsWithNumbers.Location = New System.Drawing.Point(6, 65)
        Me.cbIgnoreWordsWithNumbers.Name = "cbIgnoreWordsWithNumbers"
        Me.cbIgnoreWordsWithNumbers.Size = New System.Drawing.Size(160, 17)
        Me.cbIgnoreWordsWithNumbers.TabIndex = 17
        Me.cbIgnoreWordsWithNumbers.Text = "Ignore Words With Numbers"
        '
        'cbIgnoreRepeatedWords
        '
        Me.cbIgnoreRepeatedWords.AutoSize = True
        Me.cbIgnoreRepeatedWords.Location = New System.Drawing.Point(6, 88)
        Me.cbIgnoreRepeatedWords.Name = "cbIgnoreRepeatedWords"
        Me.cbIgnoreRepeatedWords.Size = New System.Drawing.Size(140, 17)
        Me.cbIgnoreRepeatedWords.TabIndex = 18
        Me.cbIgnoreRepeatedWords.Text = "Ignore Repeated Words"
        '
        'txtChangeTo
        '
        Me.txtChangeTo.Location = New System.Drawing.Point(6, 132)
        Me.txtChangeTo.Name = "txtChangeTo"
        Me.txtChangeTo.Size = New System.Drawing.Size(320, 20)
        Me.txtChangeTo.TabIndex = 3
        '
        'btnIgnoreAll
        '
        Me.btnIgnoreAll.Location = New System.Drawing.Point(333, 50)
        Me.btnIgnoreAll.Name = "btnIgnoreAll"
        Me.btnIgnoreAll.Size = New System.Drawing.Size(102, 23)
        Me.btnIgnoreAll.TabIndex = 7
        Me.btnIgnoreAll.Text = "Ignore All"
        '
        'btnIgnore
        '
        Me.btnIgnore.Location = New System.Drawing.Point(333, 20)
        Me.btnIgnore.Name = "btnIgnore"
        Me.btnIgnore.Size = New System.Drawing.Size(102, 23)
        Me.btnIgnore.TabIndex = 6
        Me.btnIgnore.Text = "Ignore"
        '
        'lblSuggestions
        '
        Me.lblSuggestions.AutoSize = True
        Me.lblSuggestions.Location = New System.Drawing.Point(3, 163)
        Me.lblSuggestions.Name = "lblSuggestions"
        Me.lblSuggestions.Size = New System.Drawing.Size(68, 13)
        Me.lblSuggestions.TabIndex = 4
        Me.lblSuggestions.Text = "Suggestions:"
        '
        'lblChangeTo
        '
        Me.lblChangeTo.AutoSize = True
        Me.lblChangeTo.Location = New System.Drawing.Point(3, 116)
        Me.lblChangeTo.Name = "lblChangeTo"
        Me.lblChangeTo.Size = New System.Drawing.Size(59, 13)
        Me.lblChangeTo.TabIndex = 2
        Me.lblChangeTo.Text = "Change to:"
        '
        'lblSpellErrorType
        '
        Me.lblSpellErrorType.AutoSize = True
        Me.lblSpellErrorType.Location = New System.Drawing.Point(3, 3)
        Me.lblSpellErrorType.Name = "lblSpellErrorType"
        Me.lblSpellErrorType.Size = New System.Drawing.Size(54, 13)
        Me.lblSpellErrorType.TabIndex = 1
        Me.lblSpellErrorType.Text = "Loading..."
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(333, 273)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(102, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(224, 273)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(102, 23)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "OK"
        '
        'UltimateSpellDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 301)
        Me.Controls.Add(Me.btnShowHideOptions)
        Me.Controls.Add(Me.txtSpellError)
        Me.Controls.Add(Me.btnChangeAll)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnAddToDictionary)
        Me.Controls.Add(Me.lbSuggestions)
        Me.Controls.Add(Me.gbSpellingOptions)
        Me.Controls.Add(Me.txtChangeTo)
        Me.Controls.Add(Me.btnIgnoreAll)
        Me.Controls.Add(Me.btnIgnore)
        Me.Controls.Add(Me.lblSuggestions)
        Me.Controls.Add(Me.lblChangeTo)
        Me.Controls.Add(Me.lblSpellErrorType)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "UltimateSpellDialog"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UltimateSpell"
        Me.gbSpellingOptions.ResumeLayout(False)
        Me.gbSpellingOptions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
    Private WithEvents btnShowHideOptions As System.Windows.Forms.Button
    Private WithEvents txtSpellError As System.Windows.Forms.TextBox
    Private WithEvents btnChangeAll As System.Windows.Forms.Button
    Private WithEvents btnChange As System.Windows.Forms.Button
    Private WithEvents btnAddToDictionary As System.Windows.Forms.Button
    Private WithEvents lbSuggestions As System.Windows.Forms.ListBox
    Private WithEvents gbSpellingOptions As System.Windows.Forms.GroupBox
    Private WithEvents cbIgnoreHTMLTags As System.Windows.Forms.CheckBox
    Private WithEvents cbIgnoreFilenames As System.Windows.Forms.CheckBox
    Private WithEvents cbIgnoreEmailAddresses As System.Windows.Forms.CheckBox
    Private WithEvents cbIgnoreInternetAddresses As System.Windows.Forms.CheckBox
    Private WithEvents cbIgnoreWordsInUppercase As System.Windows.Forms.CheckBox
    Private WithEvents cbIgnoreWordsInMixedCase As System.Windows.Forms.CheckBox
    Private WithEvents cbIgnoreWordsWithNumbers As System.Windows.Forms.CheckBox
    Private WithEvents cbIgnoreRepeatedWords As System.Windows.Forms.CheckBox
    Private WithEvents txtChangeTo As System.Windows.Forms.TextBox
    Private WithEvents btnIgnoreAll As System.Windows.Forms.Button
    Private WithEvents btnIgnore As System.Windows.Forms.Button
    Private WithEvents lblSuggestions As System.Windows.Forms.Label
    Private WithEvents lblChangeTo As System.Windows.Forms.Label
    Private WithEvents lblSpellErrorType As System.Windows.Forms.Label
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents btnOK As System.Windows.Forms.Button
End Class
