<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgress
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProgress))
        Me.Panel = New System.Windows.Forms.Panel
        Me.lblFolCount = New System.Windows.Forms.Label
        Me.lblDocCount = New System.Windows.Forms.Label
        Me.lblFolder = New System.Windows.Forms.Label
        Me.lblDocument = New System.Windows.Forms.Label
        Me.PBFolder = New System.Windows.Forms.ProgressBar
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PBDocument = New System.Windows.Forms.ProgressBar
        Me.LEADRasterView = New AxLTRASTERVIEWLib.AxLEADRasterView
        Me.Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.LEADRasterView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.BackColor = System.Drawing.Color.LightBlue
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.lblFolCount)
        Me.Panel.Controls.Add(Me.lblDocCount)
        Me.Panel.Controls.Add(Me.lblFolder)
        Me.Panel.Controls.Add(Me.lblDocument)
        Me.Panel.Controls.Add(Me.PBFolder)
        Me.Panel.Controls.Add(Me.btnCancel)
        Me.Panel.Controls.Add(Me.Panel1)
        Me.Panel.Controls.Add(Me.PBDocument)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(556, 154)
        Me.Panel.TabIndex = 0
        '
        'lblFolCount
        '
        Me.lblFolCount.AutoSize = True
        Me.lblFolCount.Location = New System.Drawing.Point(144, 113)
        Me.lblFolCount.Name = "lblFolCount"
        Me.lblFolCount.Size = New System.Drawing.Size(100, 13)
        Me.lblFolCount.TabIndex = 8
        Me.lblFolCount.Text = "Folders Remaining: "
        '
        'lblDocCount
        '
        Me.lblDocCount.AutoSize = True
        Me.lblDocCount.Location = New System.Drawing.Point(144, 46)
        Me.lblDocCount.Name = "lblDocCount"
        Me.lblDocCount.Size = New System.Drawing.Size(120, 13)
        Me.lblDocCount.TabIndex = 7
        Me.lblDocCount.Text = "Documents Remaining: "
        '
        'lblFolder
        '
        Me.lblFolder.AutoSize = True
        Me.lblFolder.Location = New System.Drawing.Point(3, 74)
        Me.lblFolder.Name = "lblFolder"
        Me.lblFolder.Size = New System.Drawing.Size(42, 13)
        Me.lblFolder.TabIndex = 6
        Me.lblFolder.Text = "Folder: "
        '
        'lblDocument
        '
        Me.lblDocument.AutoSize = True
        Me.lblDocument.Location = New System.Drawing.Point(3, 8)
        Me.lblDocument.Name = "lblDocument"
        Me.lblDocument.Size = New System.Drawing.Size(62, 13)
        Me.lblDocument.TabIndex = 5
        Me.lblDocument.Text = "Document: "
        '
        'PBFolder
        '
        Me.PBFolder.Location = New System.Drawing.Point(3, 92)
        Me.PBFolder.Name = "PBFolder"
        Me.PBFolder.Size = New System.Drawing.Size(396, 15)
        Me.PBFolder.TabIndex = 4
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(415, 113)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(117, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel Export"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LEADRasterView)
        Me.Panel1.Location = New System.Drawing.Point(405, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(137, 104)
        Me.Panel1.TabIndex = 3
        '
        'PBDocument
        '
        Me.PBDocument.Location = New System.Drawing.Point(3, 26)
        Me.PBDocument.Name = "PBDocument"
        Me.PBDocument.Size = New System.Drawing.Size(396, 15)
        Me.PBDocument.TabIndex = 1
        '
        'LEADRasterView
        '
        Me.LEADRasterView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LEADRasterView.Location = New System.Drawing.Point(0, 0)
        Me.LEADRasterView.Name = "LEADRasterView"
        Me.LEADRasterView.OcxState = CType(resources.GetObject("LEADRasterView.OcxState"), System.Windows.Forms.AxHost.State)
        Me.LEADRasterView.Size = New System.Drawing.Size(137, 104)
        Me.LEADRasterView.TabIndex = 3
        '
        'frmProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 154)
        Me.Controls.Add(Me.Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProgress"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Progress"
        Me.TopMost = True
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LEADRasterView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents PBDocument As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LEADRasterView As AxLTRASTERVIEWLib.AxLEADRasterView
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PBFolder As System.Windows.Forms.ProgressBar
    Friend WithEvents lblFolder As System.Windows.Forms.Label
    Friend WithEvents lblDocument As System.Windows.Forms.Label
    Friend WithEvents lblDocCount As System.Windows.Forms.Label
    Friend WithEvents lblFolCount As System.Windows.Forms.Label
End Class
