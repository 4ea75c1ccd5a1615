<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.grpWindow = New System.Windows.Forms.GroupBox()
        Me.radMax = New System.Windows.Forms.RadioButton()
        Me.radNormal = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.grpWindow.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpWindow
        '
        Me.grpWindow.Controls.Add(Me.radMax)
        Me.grpWindow.Controls.Add(Me.radNormal)
        Me.grpWindow.Location = New System.Drawing.Point(12, 12)
        Me.grpWindow.Name = "grpWindow"
        Me.grpWindow.Size = New System.Drawing.Size(220, 76)
        Me.grpWindow.TabIndex = 0
        Me.grpWindow.TabStop = False
        Me.grpWindow.Text = "Start window"
        '
        'radMax
        '
        Me.radMax.AutoSize = True
        Me.radMax.Location = New System.Drawing.Point(12, 20)
        Me.radMax.Name = "radMax"
        Me.radMax.TabIndex = 0
        Me.radMax.Text = "Maximized"
        '
        'radNormal
        '
        Me.radNormal.AutoSize = True
        Me.radNormal.Checked = True
        Me.radNormal.Location = New System.Drawing.Point(12, 44)
        Me.radNormal.Name = "radNormal"
        Me.radNormal.TabIndex = 1
        Me.radNormal.TabStop = True
        Me.radNormal.Text = "Normal"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(157, 98)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'frmSettings
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 136)
        Me.Controls.Add(Me.grpWindow)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.grpWindow.ResumeLayout(False)
        Me.grpWindow.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpWindow As System.Windows.Forms.GroupBox
    Friend WithEvents radMax As System.Windows.Forms.RadioButton
    Friend WithEvents radNormal As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
