<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatistics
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCharacters = New System.Windows.Forms.Label()
        Me.lblWords = New System.Windows.Forms.Label()
        Me.lblLines = New System.Windows.Forms.Label()
        Me.lblParagraphs = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblCharacters
        '
        Me.lblCharacters.Location = New System.Drawing.Point(16, 16)
        Me.lblCharacters.Name = "lblCharacters"
        Me.lblCharacters.Size = New System.Drawing.Size(180, 20)
        '
        'lblWords
        '
        Me.lblWords.Location = New System.Drawing.Point(16, 40)
        Me.lblWords.Name = "lblWords"
        Me.lblWords.Size = New System.Drawing.Size(180, 20)
        '
        'lblLines
        '
        Me.lblLines.Location = New System.Drawing.Point(16, 64)
        Me.lblLines.Name = "lblLines"
        Me.lblLines.Size = New System.Drawing.Size(180, 20)
        '
        'lblParagraphs
        '
        Me.lblParagraphs.Location = New System.Drawing.Point(16, 88)
        Me.lblParagraphs.Name = "lblParagraphs"
        Me.lblParagraphs.Size = New System.Drawing.Size(180, 20)
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(121, 118)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'frmStatistics
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(212, 156)
        Me.Controls.Add(Me.lblCharacters)
        Me.Controls.Add(Me.lblWords)
        Me.Controls.Add(Me.lblLines)
        Me.Controls.Add(Me.lblParagraphs)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmStatistics"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Statistics"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCharacters As System.Windows.Forms.Label
    Friend WithEvents lblWords As System.Windows.Forms.Label
    Friend WithEvents lblLines As System.Windows.Forms.Label
    Friend WithEvents lblParagraphs As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
