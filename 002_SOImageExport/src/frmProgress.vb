''' <summary>
''' Shows progress for a long document and folder export, and lets the user ask for it to stop. Each
''' public change method can be called from another thread: if the control needs it, the method
''' calls itself again on the UI thread through Control.Invoke, then updates one label, progress bar
''' or the LEAD raster view. The "remaining" labels are computed from the progress bar maximums, so
''' the max-progress setters should run before the count setters. Cancellation travels back to
''' callers only through doCancel, which the Cancel button and any attempt to close the form set to
''' True.
''' </summary>
Public Class frmProgress
    ''' <summary>
    ''' Becomes True from the Cancel button or a closing attempt, and nothing in this form ever sets
    ''' it back to False.
    ''' </summary>
    Public doCancel As Boolean = False
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        doCancel = True
        ' Disabling the button stops repeat clicks, and the new caption shows that the request is
        ' pending.
        btnCancel.Enabled = False
        btnCancel.Text = "Canceling..."

    End Sub

    Public Delegate Sub changeDocumentDescriptDelegate(ByVal Descript As String)

    Public Sub changeDocumentDescript(ByVal Descript As String)
        ' Control.Invoke is synchronous, so the calling thread waits until the label has been
        ' updated on the UI thread. The argument is passed in an Object array that matches the
        ' delegate signature.
        If lblDocument.InvokeRequired Then
            lblDocument.Invoke(New changeDocumentDescriptDelegate(AddressOf changeDocumentDescript), New Object() {Descript})
        Else
            ' DoEvents pumps pending window messages, so the form repaints and a Cancel click can
            ' be handled between updates.
            System.Windows.Forms.Application.DoEvents()
            lblDocument.Text = "Document: " & Descript
        End If
    End Sub

    Public Delegate Sub changeDocumentCountDelegate(ByVal Count As Integer)

    Public Sub changeDocumentCount(ByVal Count As Integer)
        If lblDocCount.InvokeRequired Then
            lblDocCount.Invoke(New changeDocumentCountDelegate(AddressOf changeDocumentCount), New Object() {Count})
        Else
            System.Windows.Forms.Application.DoEvents()
            ' Count is taken as the number already done. For example, Maximum 50 and Count 12 show
            ' "Documents Remaining: 38", and a Count larger than Maximum would show a negative
            ' number.
            Dim val As Integer = Me.PBDocument.Maximum
            Dim actVAl As Integer = val - Count
            lblDocCount.Text = "Documents Remaining: " & actVAl.ToString
        End If
    End Sub

    Public Delegate Sub changeFolderDescriptDelegate(ByVal Descript As String)

    Public Sub changeFolderDescript(ByVal Descript As String)
        If lblFolder.InvokeRequired Then
            lblFolder.Invoke(New changeFolderDescriptDelegate(AddressOf changeFolderDescript), New Object() {Descript})
        Else
            System.Windows.Forms.Application.DoEvents()
            lblFolder.Text = "Folder: " & Descript
        End If

    End Sub

    Public Delegate Sub changeFolderCountDelegate(ByVal Count As Integer)

    Public Sub changeFolderCount(ByVal Count As Integer)
        If lblFolCount.InvokeRequired Then
            lblFolCount.Invoke(New changeFolderCountDelegate(AddressOf changeFolderCount), New Object() {Count})
        Else
            System.Windows.Forms.Application.DoEvents()
            ' This works the same way as the document count, but uses the folder bar's Maximum, so
            ' changeFolderMaxProgress should be called first.
            Dim val As Integer = Me.PBFolder.Maximum
            Dim actVal As Integer = val - Count
            lblFolCount.Text = "Folders Remaining: " & actVal.ToString
        End If
    End Sub

    Public Delegate Sub changeDocumentProgressDelegate(ByVal Value As Integer)

    Public Sub changeDocumentProgress(ByVal Value As Integer)
        If PBDocument.InvokeRequired Then
            PBDocument.Invoke(New changeDocumentProgressDelegate(AddressOf changeDocumentProgress), New Object() {Value})
        Else
            System.Windows.Forms.Application.DoEvents()
            ' ProgressBar.Value throws ArgumentOutOfRangeException if the value is outside
            ' Minimum..Maximum, so set the maximum before reporting progress.
            PBDocument.Value = Value
        End If

    End Sub

    Public Delegate Sub changeDocumentMaxProgressDelegate(ByVal Value As Integer)

    Public Sub changeDocumentMaxProgress(ByVal Value As Integer)
        If PBDocument.InvokeRequired Then
            PBDocument.Invoke(New changeDocumentMaxProgressDelegate(AddressOf changeDocumentMaxProgress), New Object() {Value})
        Else
            System.Windows.Forms.Application.DoEvents()
            ' This Maximum is also what changeDocumentCount subtracts from, so changing it changes
            ' later "remaining" figures.
            PBDocument.Maximum = Value
        End If
    End Sub

    Public Delegate Sub changeFolderMaxProgressDelegate(ByVal Value As Integer)

    Public Sub changeFolderMaxProgress(ByVal Value As Integer)
        If PBFolder.InvokeRequired Then
            PBFolder.Invoke(New changeFolderMaxProgressDelegate(AddressOf changeFolderMaxProgress), New Object() {Value})
        Else
            System.Windows.Forms.Application.DoEvents()
            PBFolder.Maximum = Value
        End If
    End Sub

    Public Delegate Sub changeFolderProgressDelegate(ByVal Value As Integer)

    Public Sub changeFolderProgress(ByVal Value As Integer)
        If PBFolder.InvokeRequired Then
            PBFolder.Invoke(New changeFolderProgressDelegate(AddressOf changeFolderProgress), New Object() {Value})
        Else
            System.Windows.Forms.Application.DoEvents()
            ' The same range rule as PBDocument.Value applies here, with PBFolder's Maximum as the
            ' limit.
            PBFolder.Value = Value
        End If
    End Sub

    Public Delegate Sub changeViewPaintSizeModeDelegate(ByVal mode As LTRASTERVIEWLib.PaintSizeModeConstants)

    Public Sub changeViewPaintSizeMode(ByVal mode As LTRASTERVIEWLib.PaintSizeModeConstants)
        If LEADRasterView.InvokeRequired Then
            LEADRasterView.Invoke(New changeViewPaintSizeModeDelegate(AddressOf changeViewPaintSizeMode), New Object() {mode})
        Else
            System.Windows.Forms.Application.DoEvents()
            LEADRasterView.PaintSizeMode = mode
        End If
    End Sub

    Public Delegate Sub changeViewForceRepaintDelegate()

    Public Sub changeViewForceRepaint()
        If LEADRasterView.InvokeRequired Then
            ' The delegate takes no parameters, so Invoke is called without an argument array.
            LEADRasterView.Invoke(New changeViewForceRepaintDelegate(AddressOf changeViewForceRepaint))
        Else
            System.Windows.Forms.Application.DoEvents()
            ' This forces the view to redraw its current image, for example after the paint size
            ' mode has changed.
            LEADRasterView.ForceRepaint()
        End If
    End Sub

    Private Sub lblFolCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFolCount.Click

    End Sub

    Private Sub PBDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDocument.Click

    End Sub

    Private Sub LEADRasterView_Change(ByVal sender As System.Object, ByVal e As AxLTRASTERVIEWLib._LEADRasterViewEvents_ChangeEvent) Handles LEADRasterView.Change

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint


    End Sub

    Private Sub PBFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBFolder.Click

    End Sub

    Private Sub lblDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDocument.Click

    End Sub

    Private Sub lblFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFolder.Click

    End Sub

    Private Sub lblDocCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDocCount.Click

    End Sub

    Private Sub Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel.Paint


    End Sub

    Private Sub frmProgress_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        doCancel = True
        ' Every closing request is refused, whether from the title bar or a Close call. The form
        ' stays open and the request is treated as a cancel.
        e.Cancel = True
    End Sub
End Class
