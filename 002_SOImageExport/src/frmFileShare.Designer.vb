<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileShare
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblFolder = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.tbEmail = New System.Windows.Forms.TextBox
        Me.btnShare = New System.Windows.Forms.Button
        Me.tbResult = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblFolder
        '
        Me.lblFolder.AutoSize = True
        Me.lblFolder.Location = New System.Drawing.Point(12, 12)
        Me.lblFolder.Name = "lblFolder"
        Me.lblFolder.TabIndex = 0
        Me.lblFolder.Text = "Folder:"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(12, 40)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 1
        Me.lblEmail.Text = "E-mail addresses"
        '
        'tbEmail
        '
        Me.tbEmail.Location = New System.Drawing.Point(110, 37)
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(290, 20)
        Me.tbEmail.TabIndex = 2
        '
        'btnShare
        '
        Me.btnShare.Location = New System.Drawing.Point(325, 63)
        Me.btnShare.Name = "btnShare"
        Me.btnShare.Size = New System.Drawing.Size(75, 25)
        Me.btnShare.TabIndex = 3
        Me.btnShare.Text = "Share"
        Me.btnShare.UseVisualStyleBackColor = True
        '
        'tbResult
        '
        Me.tbResult.Location = New System.Drawing.Point(12, 94)
        Me.tbResult.Multiline = True
        Me.tbResult.Name = "tbResult"
        Me.tbResult.ReadOnly = True
        Me.tbResult.Size = New System.Drawing.Size(388, 60)
        Me.tbResult.TabIndex = 4
        '
        'frmFileShare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 166)
        Me.Controls.Add(Me.lblFolder)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.tbEmail)
        Me.Controls.Add(Me.btnShare)
        Me.Controls.Add(Me.tbResult)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFileShare"
        Me.Text = "Share Folder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFolder As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents btnShare As System.Windows.Forms.Button
    Friend WithEvents tbResult As System.Windows.Forms.TextBox
End Class
