<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnSpellCheck = New System.Windows.Forms.Button
        Me.txtToSpellCheck = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnSpellCheck
        '
        Me.btnSpellCheck.Location = New System.Drawing.Point(209, 238)
        Me.btnSpellCheck.Name = "btnSpellCheck"
        Me.btnSpellCheck.Size = New System.Drawing.Size(75, 23)
        Me.btnSpellCheck.TabIndex = 0
        Me.btnSpellCheck.Text = "Spell Check"
        '
        'txtToSpellCheck
        '
        Me.txtToSpellCheck.Location = New System.Drawing.Point(12, 12)
        Me.txtToSpellCheck.MaxLength = 0
        Me.txtToSpellCheck.Multiline = True
        Me.txtToSpellCheck.Name = "txtToSpellCheck"
        Me.txtToSpellCheck.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtToSpellCheck.Size = New System.Drawing.Size(272, 216)
        Me.txtToSpellCheck.TabIndex = 1
        Me.txtToSpellCheck.Text = resources.GetString("txtToSpellCheck.Text")
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Controls.Add(Me.btnSpellCheck)
        Me.Controls.Add(Me.txtToSpellCheck)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnSpellCheck As System.Windows.Forms.Button
    Private WithEvents txtToSpellCheck As System.Windows.Forms.TextBox

End Class
