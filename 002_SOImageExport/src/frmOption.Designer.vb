<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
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
        Me.gbDocuments = New System.Windows.Forms.GroupBox
        Me.rbAll = New System.Windows.Forms.RadioButton
        Me.rbSelected = New System.Windows.Forms.RadioButton
        Me.rbImagesOnly = New System.Windows.Forms.RadioButton
        Me.gbFileName = New System.Windows.Forms.GroupBox
        Me.rbDesc = New System.Windows.Forms.RadioButton
        Me.rbVID = New System.Windows.Forms.RadioButton
        Me.gbFileType = New System.Windows.Forms.GroupBox
        Me.rbJPEG = New System.Windows.Forms.RadioButton
        Me.rbTIFF = New System.Windows.Forms.RadioButton
        Me.gbSubFolders = New System.Windows.Forms.GroupBox
        Me.radNoSub = New System.Windows.Forms.RadioButton
        Me.radByDate = New System.Windows.Forms.RadioButton
        Me.radBySess = New System.Windows.Forms.RadioButton
        Me.gbExportTo = New System.Windows.Forms.GroupBox
        Me.radLocal = New System.Windows.Forms.RadioButton
        Me.radWeb = New System.Windows.Forms.RadioButton
        Me.gbOptions = New System.Windows.Forms.GroupBox
        Me.cbAnnotation = New System.Windows.Forms.CheckBox
        Me.cbPeer = New System.Windows.Forms.CheckBox
        Me.cbIncludeName = New System.Windows.Forms.CheckBox
        Me.gbStamp = New System.Windows.Forms.GroupBox
        Me.cbID = New System.Windows.Forms.CheckBox
        Me.cbSID = New System.Windows.Forms.CheckBox
        Me.cbPatientName = New System.Windows.Forms.CheckBox
        Me.cbDateTime = New System.Windows.Forms.CheckBox
        Me.cbSiteName = New System.Windows.Forms.CheckBox
        Me.cbKeepCurrentStamp = New System.Windows.Forms.CheckBox
        Me.lblPath = New System.Windows.Forms.Label
        Me.tbPath = New System.Windows.Forms.TextBox
        Me.lblVISIDPrefix = New System.Windows.Forms.Label
        Me.tbVISIDPrefix = New System.Windows.Forms.TextBox
        Me.lblSIDPrefix = New System.Windows.Forms.Label
        Me.tbSIDPrefix = New System.Windows.Forms.TextBox
        Me.lblUserName = New System.Windows.Forms.Label
        Me.tbUserName = New System.Windows.Forms.TextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.tbPassword = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.gbDocuments.SuspendLayout()
        Me.gbFileName.SuspendLayout()
        Me.gbFileType.SuspendLayout()
        Me.gbSubFolders.SuspendLayout()
        Me.gbExportTo.SuspendLayout()
        Me.gbOptions.SuspendLayout()
        Me.gbStamp.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbDocuments
        '
        Me.gbDocuments.Controls.Add(Me.rbAll)
        Me.gbDocuments.Controls.Add(Me.rbSelected)
        Me.gbDocuments.Controls.Add(Me.rbImagesOnly)
        Me.gbDocuments.Location = New System.Drawing.Point(12, 12)
        Me.gbDocuments.Name = "gbDocuments"
        Me.gbDocuments.Size = New System.Drawing.Size(160, 95)
        Me.gbDocuments.TabIndex = 0
        Me.gbDocuments.TabStop = False
        Me.gbDocuments.Text = "Documents"
        '
        'rbAll
        '
        Me.rbAll.AutoSize = True
        Me.rbAll.Checked = True
        Me.rbAll.Location = New System.Drawing.Point(10, 18)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.TabIndex = 0
        Me.rbAll.Text = "All documents"
        Me.rbAll.UseVisualStyleBackColor = True
        '
        'rbSelected
        '
        Me.rbSelected.AutoSize = True
        Me.rbSelected.Location = New System.Drawing.Point(10, 40)
        Me.rbSelected.Name = "rbSelected"
        Me.rbSelected.TabIndex = 1
        Me.rbSelected.Text = "Selected documents"
        Me.rbSelected.UseVisualStyleBackColor = True
        '
        'rbImagesOnly
        '
        Me.rbImagesOnly.AutoSize = True
        Me.rbImagesOnly.Location = New System.Drawing.Point(10, 62)
        Me.rbImagesOnly.Name = "rbImagesOnly"
        Me.rbImagesOnly.TabIndex = 2
        Me.rbImagesOnly.Text = "Images only"
        Me.rbImagesOnly.UseVisualStyleBackColor = True
        '
        'gbFileName
        '
        Me.gbFileName.Controls.Add(Me.rbDesc)
        Me.gbFileName.Controls.Add(Me.rbVID)
        Me.gbFileName.Location = New System.Drawing.Point(180, 12)
        Me.gbFileName.Name = "gbFileName"
        Me.gbFileName.Size = New System.Drawing.Size(160, 95)
        Me.gbFileName.TabIndex = 1
        Me.gbFileName.TabStop = False
        Me.gbFileName.Text = "File names"
        '
        'rbDesc
        '
        Me.rbDesc.AutoSize = True
        Me.rbDesc.Checked = True
        Me.rbDesc.Location = New System.Drawing.Point(10, 18)
        Me.rbDesc.Name = "rbDesc"
        Me.rbDesc.TabIndex = 0
        Me.rbDesc.Text = "By description"
        Me.rbDesc.UseVisualStyleBackColor = True
        '
        'rbVID
        '
        Me.rbVID.AutoSize = True
        Me.rbVID.Location = New System.Drawing.Point(10, 40)
        Me.rbVID.Name = "rbVID"
        Me.rbVID.TabIndex = 1
        Me.rbVID.Text = "By visible ID"
        Me.rbVID.UseVisualStyleBackColor = True
        '
        'gbFileType
        '
        Me.gbFileType.Controls.Add(Me.rbJPEG)
        Me.gbFileType.Controls.Add(Me.rbTIFF)
        Me.gbFileType.Location = New System.Drawing.Point(348, 12)
        Me.gbFileType.Name = "gbFileType"
        Me.gbFileType.Size = New System.Drawing.Size(160, 95)
        Me.gbFileType.TabIndex = 2
        Me.gbFileType.TabStop = False
        Me.gbFileType.Text = "File type"
        '
        'rbJPEG
        '
        Me.rbJPEG.AutoSize = True
        Me.rbJPEG.Checked = True
        Me.rbJPEG.Location = New System.Drawing.Point(10, 18)
        Me.rbJPEG.Name = "rbJPEG"
        Me.rbJPEG.TabIndex = 0
        Me.rbJPEG.Text = "JPEG"
        Me.rbJPEG.UseVisualStyleBackColor = True
        '
        'rbTIFF
        '
        Me.rbTIFF.AutoSize = True
        Me.rbTIFF.Location = New System.Drawing.Point(10, 40)
        Me.rbTIFF.Name = "rbTIFF"
        Me.rbTIFF.TabIndex = 1
        Me.rbTIFF.Text = "Uncompressed TIFF"
        Me.rbTIFF.UseVisualStyleBackColor = True
        '
        'gbSubFolders
        '
        Me.gbSubFolders.Controls.Add(Me.radNoSub)
        Me.gbSubFolders.Controls.Add(Me.radByDate)
        Me.gbSubFolders.Controls.Add(Me.radBySess)
        Me.gbSubFolders.Location = New System.Drawing.Point(12, 113)
        Me.gbSubFolders.Name = "gbSubFolders"
        Me.gbSubFolders.Size = New System.Drawing.Size(160, 95)
        Me.gbSubFolders.TabIndex = 3
        Me.gbSubFolders.TabStop = False
        Me.gbSubFolders.Text = "Sub folders"
        '
        'radNoSub
        '
        Me.radNoSub.AutoSize = True
        Me.radNoSub.Checked = True
        Me.radNoSub.Location = New System.Drawing.Point(10, 18)
        Me.radNoSub.Name = "radNoSub"
        Me.radNoSub.TabIndex = 0
        Me.radNoSub.Text = "No sub folders"
        Me.radNoSub.UseVisualStyleBackColor = True
        '
        'radByDate
        '
        Me.radByDate.AutoSize = True
        Me.radByDate.Location = New System.Drawing.Point(10, 40)
        Me.radByDate.Name = "radByDate"
        Me.radByDate.TabIndex = 1
        Me.radByDate.Text = "By date"
        Me.radByDate.UseVisualStyleBackColor = True
        '
        'radBySess
        '
        Me.radBySess.AutoSize = True
        Me.radBySess.Location = New System.Drawing.Point(10, 62)
        Me.radBySess.Name = "radBySess"
        Me.radBySess.TabIndex = 2
        Me.radBySess.Text = "By session"
        Me.radBySess.UseVisualStyleBackColor = True
        '
        'gbExportTo
        '
        Me.gbExportTo.Controls.Add(Me.radLocal)
        Me.gbExportTo.Controls.Add(Me.radWeb)
        Me.gbExportTo.Location = New System.Drawing.Point(180, 113)
        Me.gbExportTo.Name = "gbExportTo"
        Me.gbExportTo.Size = New System.Drawing.Size(160, 95)
        Me.gbExportTo.TabIndex = 4
        Me.gbExportTo.TabStop = False
        Me.gbExportTo.Text = "Export to"
        '
        'radLocal
        '
        Me.radLocal.AutoSize = True
        Me.radLocal.Checked = True
        Me.radLocal.Location = New System.Drawing.Point(10, 18)
        Me.radLocal.Name = "radLocal"
        Me.radLocal.TabIndex = 0
        Me.radLocal.Text = "Local folder"
        Me.radLocal.UseVisualStyleBackColor = True
        '
        'radWeb
        '
        Me.radWeb.AutoSize = True
        Me.radWeb.Location = New System.Drawing.Point(10, 40)
        Me.radWeb.Name = "radWeb"
        Me.radWeb.TabIndex = 1
        Me.radWeb.Text = "Web"
        Me.radWeb.UseVisualStyleBackColor = True
        '
        'gbOptions
        '
        Me.gbOptions.Controls.Add(Me.cbAnnotation)
        Me.gbOptions.Controls.Add(Me.cbPeer)
        Me.gbOptions.Controls.Add(Me.cbIncludeName)
        Me.gbOptions.Location = New System.Drawing.Point(348, 113)
        Me.gbOptions.Name = "gbOptions"
        Me.gbOptions.Size = New System.Drawing.Size(160, 95)
        Me.gbOptions.TabIndex = 5
        Me.gbOptions.TabStop = False
        Me.gbOptions.Text = "Options"
        '
        'cbAnnotation
        '
        Me.cbAnnotation.AutoSize = True
        Me.cbAnnotation.Location = New System.Drawing.Point(10, 18)
        Me.cbAnnotation.Name = "cbAnnotation"
        Me.cbAnnotation.TabIndex = 0
        Me.cbAnnotation.Text = "Annotations"
        Me.cbAnnotation.UseVisualStyleBackColor = True
        '
        'cbPeer
        '
        Me.cbPeer.AutoSize = True
        Me.cbPeer.Location = New System.Drawing.Point(10, 40)
        Me.cbPeer.Name = "cbPeer"
        Me.cbPeer.TabIndex = 1
        Me.cbPeer.Text = "Peer review"
        Me.cbPeer.UseVisualStyleBackColor = True
        '
        'cbIncludeName
        '
        Me.cbIncludeName.AutoSize = True
        Me.cbIncludeName.Location = New System.Drawing.Point(10, 62)
        Me.cbIncludeName.Name = "cbIncludeName"
        Me.cbIncludeName.TabIndex = 2
        Me.cbIncludeName.Text = "Name in folder name"
        Me.cbIncludeName.UseVisualStyleBackColor = True
        '
        'gbStamp
        '
        Me.gbStamp.Controls.Add(Me.cbID)
        Me.gbStamp.Controls.Add(Me.cbSID)
        Me.gbStamp.Controls.Add(Me.cbPatientName)
        Me.gbStamp.Controls.Add(Me.cbDateTime)
        Me.gbStamp.Controls.Add(Me.cbSiteName)
        Me.gbStamp.Controls.Add(Me.cbKeepCurrentStamp)
        Me.gbStamp.Location = New System.Drawing.Point(12, 214)
        Me.gbStamp.Name = "gbStamp"
        Me.gbStamp.Size = New System.Drawing.Size(496, 70)
        Me.gbStamp.TabIndex = 6
        Me.gbStamp.TabStop = False
        Me.gbStamp.Text = "Stamp"
        '
        'cbID
        '
        Me.cbID.AutoSize = True
        Me.cbID.Location = New System.Drawing.Point(10, 18)
        Me.cbID.Name = "cbID"
        Me.cbID.TabIndex = 0
        Me.cbID.Text = "ID"
        Me.cbID.UseVisualStyleBackColor = True
        '
        'cbSID
        '
        Me.cbSID.AutoSize = True
        Me.cbSID.Location = New System.Drawing.Point(170, 18)
        Me.cbSID.Name = "cbSID"
        Me.cbSID.TabIndex = 1
        Me.cbSID.Text = "SID"
        Me.cbSID.UseVisualStyleBackColor = True
        '
        'cbPatientName
        '
        Me.cbPatientName.AutoSize = True
        Me.cbPatientName.Location = New System.Drawing.Point(330, 18)
        Me.cbPatientName.Name = "cbPatientName"
        Me.cbPatientName.TabIndex = 2
        Me.cbPatientName.Text = "Patient name"
        Me.cbPatientName.UseVisualStyleBackColor = True
        '
        'cbDateTime
        '
        Me.cbDateTime.AutoSize = True
        Me.cbDateTime.Location = New System.Drawing.Point(10, 40)
        Me.cbDateTime.Name = "cbDateTime"
        Me.cbDateTime.TabIndex = 3
        Me.cbDateTime.Text = "Date and time"
        Me.cbDateTime.UseVisualStyleBackColor = True
        '
        'cbSiteName
        '
        Me.cbSiteName.AutoSize = True
        Me.cbSiteName.Location = New System.Drawing.Point(170, 40)
        Me.cbSiteName.Name = "cbSiteName"
        Me.cbSiteName.TabIndex = 4
        Me.cbSiteName.Text = "Site name"
        Me.cbSiteName.UseVisualStyleBackColor = True
        '
        'cbKeepCurrentStamp
        '
        Me.cbKeepCurrentStamp.AutoSize = True
        Me.cbKeepCurrentStamp.Location = New System.Drawing.Point(330, 40)
        Me.cbKeepCurrentStamp.Name = "cbKeepCurrentStamp"
        Me.cbKeepCurrentStamp.TabIndex = 5
        Me.cbKeepCurrentStamp.Text = "Keep current stamp"
        Me.cbKeepCurrentStamp.UseVisualStyleBackColor = True
        '
        'lblPath
        '
        Me.lblPath.AutoSize = True
        Me.lblPath.Location = New System.Drawing.Point(12, 297)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.TabIndex = 7
        Me.lblPath.Text = "Save location"
        '
        'tbPath
        '
        Me.tbPath.Location = New System.Drawing.Point(120, 294)
        Me.tbPath.Name = "tbPath"
        Me.tbPath.Size = New System.Drawing.Size(388, 20)
        Me.tbPath.TabIndex = 8
        '
        'lblVISIDPrefix
        '
        Me.lblVISIDPrefix.AutoSize = True
        Me.lblVISIDPrefix.Location = New System.Drawing.Point(12, 323)
        Me.lblVISIDPrefix.Name = "lblVISIDPrefix"
        Me.lblVISIDPrefix.TabIndex = 9
        Me.lblVISIDPrefix.Text = "Visible ID prefix"
        '
        'tbVISIDPrefix
        '
        Me.tbVISIDPrefix.Location = New System.Drawing.Point(120, 320)
        Me.tbVISIDPrefix.Name = "tbVISIDPrefix"
        Me.tbVISIDPrefix.Size = New System.Drawing.Size(388, 20)
        Me.tbVISIDPrefix.TabIndex = 10
        '
        'lblSIDPrefix
        '
        Me.lblSIDPrefix.AutoSize = True
        Me.lblSIDPrefix.Location = New System.Drawing.Point(12, 349)
        Me.lblSIDPrefix.Name = "lblSIDPrefix"
        Me.lblSIDPrefix.TabIndex = 11
        Me.lblSIDPrefix.Text = "SID prefix"
        '
        'tbSIDPrefix
        '
        Me.tbSIDPrefix.Location = New System.Drawing.Point(120, 346)
        Me.tbSIDPrefix.Name = "tbSIDPrefix"
        Me.tbSIDPrefix.Size = New System.Drawing.Size(388, 20)
        Me.tbSIDPrefix.TabIndex = 12
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(12, 375)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.TabIndex = 13
        Me.lblUserName.Text = "User name"
        '
        'tbUserName
        '
        Me.tbUserName.Location = New System.Drawing.Point(120, 372)
        Me.tbUserName.Name = "tbUserName"
        Me.tbUserName.Size = New System.Drawing.Size(388, 20)
        Me.tbUserName.TabIndex = 14
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(12, 401)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.TabIndex = 15
        Me.lblPassword.Text = "Password"
        '
        'tbPassword
        '
        Me.tbPassword.Location = New System.Drawing.Point(120, 398)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword.Size = New System.Drawing.Size(388, 20)
        Me.tbPassword.TabIndex = 16
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(352, 430)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 17
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(433, 430)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmOption
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(520, 464)
        Me.Controls.Add(Me.gbDocuments)
        Me.Controls.Add(Me.gbFileName)
        Me.Controls.Add(Me.gbFileType)
        Me.Controls.Add(Me.gbSubFolders)
        Me.Controls.Add(Me.gbExportTo)
        Me.Controls.Add(Me.gbOptions)
        Me.Controls.Add(Me.gbStamp)
        Me.Controls.Add(Me.lblPath)
        Me.Controls.Add(Me.tbPath)
        Me.Controls.Add(Me.lblVISIDPrefix)
        Me.Controls.Add(Me.tbVISIDPrefix)
        Me.Controls.Add(Me.lblSIDPrefix)
        Me.Controls.Add(Me.tbSIDPrefix)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.tbUserName)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.tbPassword)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Options"
        Me.gbDocuments.ResumeLayout(False)
        Me.gbDocuments.PerformLayout()
        Me.gbFileName.ResumeLayout(False)
        Me.gbFileName.PerformLayout()
        Me.gbFileType.ResumeLayout(False)
        Me.gbFileType.PerformLayout()
        Me.gbSubFolders.ResumeLayout(False)
        Me.gbSubFolders.PerformLayout()
        Me.gbExportTo.ResumeLayout(False)
        Me.gbExportTo.PerformLayout()
        Me.gbOptions.ResumeLayout(False)
        Me.gbOptions.PerformLayout()
        Me.gbStamp.ResumeLayout(False)
        Me.gbStamp.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbDocuments As System.Windows.Forms.GroupBox
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbSelected As System.Windows.Forms.RadioButton
    Friend WithEvents rbImagesOnly As System.Windows.Forms.RadioButton
    Friend WithEvents gbFileName As System.Windows.Forms.GroupBox
    Friend WithEvents rbDesc As System.Windows.Forms.RadioButton
    Friend WithEvents rbVID As System.Windows.Forms.RadioButton
    Friend WithEvents gbFileType As System.Windows.Forms.GroupBox
    Friend WithEvents rbJPEG As System.Windows.Forms.RadioButton
    Friend WithEvents rbTIFF As System.Windows.Forms.RadioButton
    Friend WithEvents gbSubFolders As System.Windows.Forms.GroupBox
    Friend WithEvents radNoSub As System.Windows.Forms.RadioButton
    Friend WithEvents radByDate As System.Windows.Forms.RadioButton
    Friend WithEvents radBySess As System.Windows.Forms.RadioButton
    Friend WithEvents gbExportTo As System.Windows.Forms.GroupBox
    Friend WithEvents radLocal As System.Windows.Forms.RadioButton
    Friend WithEvents radWeb As System.Windows.Forms.RadioButton
    Friend WithEvents gbOptions As System.Windows.Forms.GroupBox
    Friend WithEvents cbAnnotation As System.Windows.Forms.CheckBox
    Friend WithEvents cbPeer As System.Windows.Forms.CheckBox
    Friend WithEvents cbIncludeName As System.Windows.Forms.CheckBox
    Friend WithEvents gbStamp As System.Windows.Forms.GroupBox
    Friend WithEvents cbID As System.Windows.Forms.CheckBox
    Friend WithEvents cbSID As System.Windows.Forms.CheckBox
    Friend WithEvents cbPatientName As System.Windows.Forms.CheckBox
    Friend WithEvents cbDateTime As System.Windows.Forms.CheckBox
    Friend WithEvents cbSiteName As System.Windows.Forms.CheckBox
    Friend WithEvents cbKeepCurrentStamp As System.Windows.Forms.CheckBox
    Friend WithEvents lblPath As System.Windows.Forms.Label
    Friend WithEvents tbPath As System.Windows.Forms.TextBox
    Friend WithEvents lblVISIDPrefix As System.Windows.Forms.Label
    Friend WithEvents tbVISIDPrefix As System.Windows.Forms.TextBox
    Friend WithEvents lblSIDPrefix As System.Windows.Forms.Label
    Friend WithEvents tbSIDPrefix As System.Windows.Forms.TextBox
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents tbUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents tbPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
