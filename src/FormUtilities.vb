Option Strict On
Module FormUtilities
    Private PicForm As Windows.Forms.PictureBox

    Friend WithEvents Pd As Drawing.Printing.PrintDocument

    ''' <summary>
    ''' PrintPage cannot take PrintForm's arguments, so the offset is kept here for pd_PrintPage to
    ''' read.
    ''' </summary>
    Public oLeft, oTop As Long

    Private blnFirstTimeThrough As Boolean = True
    'Call the PrintForm routine and pass it your form.
    Public Sub PrintForm(ByVal TheForm As Windows.Forms.Form, Optional ByVal Left As Long = 0, Optional ByVal Top As Long = 0)

        oLeft = Left
        oTop = Top

        ' The print document and picture box are made once and reused on later calls, so the
        ' PrintPage handler stays hooked to the same Pd.
        If blnFirstTimeThrough Then
            'Instantiate our print doc and our Picture Box when we're called the first time.
            Pd = New Drawing.Printing.PrintDocument
            PicForm = New Windows.Forms.PictureBox
            blnFirstTimeThrough = False
        End If

        'Send the Print screen key to the clipboard, then paste the screen into our Picture Box
        Windows.Forms.SendKeys.SendWait("%{PRTSC}")
        ' The image is whatever Alt+Print Screen put on the clipboard, which is the active window.
        If PicForm.Image IsNot Nothing Then PicForm.Image.Dispose()
        PicForm.Image = CType(Windows.Forms.Clipboard.GetDataObject().GetData(Windows.Forms.DataFormats.Bitmap), System.Drawing.Bitmap)

        Try
            'Send the form picture to the printer.
            Pd.Print()
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Print Error!", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    'This routine paints our form picture to the printer
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Pd.PrintPage
        ' The image is drawn at its actual size, offset by oLeft and oTop, on a single page.
        e.Graphics.DrawImageUnscaled(PicForm.Image, CInt(oLeft), CInt(oTop))
        e.HasMorePages = False
    End Sub

End Module
