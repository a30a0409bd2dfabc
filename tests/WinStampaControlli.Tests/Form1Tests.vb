<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    ' Lo scostamento della pagina che Form1 aggiunge a ogni controllo.
    Private Const IntLeft As Integer = 150
    Private Const IntTop As Integer = 50

    ' Clicca Stampa e chiude l'anteprima appena si apre; restituisce il documento che essa mostrava.
    Private Shared Function Anteprima(ByVal frm As WinStampaControlli.Form1, ByRef blnVisibile As Boolean) As PrintDocument
        Dim documento As PrintDocument = Nothing
        Dim visibile As Boolean
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 tmr.Stop()
                                 visibile = frm.ppdAnteprima.Visible
                                 documento = frm.ppdAnteprima.Document
                                 frm.ppdAnteprima.Close()
                             End Sub
        tmr.Start()
        frm.btnStampa.PerformClick()
        blnVisibile = visibile
        Return documento
    End Function

    ' L'immagine della pagina che il documento dell'anteprima disegna.
    Private Shared Function Pagina(ByVal frm As WinStampaControlli.Form1) As Bitmap
        ' Passing a literal throws away the visibility flag; only the document is needed here.
        Dim documento As PrintDocument = Anteprima(frm, False)
        ' With a preview controller, Print renders each page into an image instead of sending it
        ' to a printer, and only the first page is read back.
        Dim controller As New PreviewPrintController
        documento.PrintController = controller
        documento.Print()
        Return controller.GetPreviewPageInfo()(0).Image
    End Function

    Private Shared Function NuovaForm() As WinStampaControlli.Form1
        Dim frm As New WinStampaControlli.Form1
        ' The form is shown so its controls have their real positions and sizes before any page is
        ' drawn.
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub AvvioApreForm1EdEsciTerminaIlProgramma()
        Dim visibile, chiusa As Boolean
        Dim tmr As New Timer With {.Interval = 200}
        ' This tick runs inside the message loop of Run, because Run blocks until the last form
        ' closes.
        AddHandler tmr.Tick, Sub()
                                 tmr.Stop()
                                 Dim frm = Application.OpenForms.OfType(Of WinStampaControlli.Form1)().Single()
                                 visibile = frm.Visible
                                 frm.btnEsci.PerformClick()
                                 chiusa = frm.IsDisposed
                                 ' Se Esci non la chiude, la chiude il test, perché Run non resti in attesa.
                                 frm.Dispose()
                             End Sub
        tmr.Start()
        ' Run torna solo quando il programma finisce.
        Call New Global.WinStampaControlli.My.MyApplication().Run(New String() {})
        Assert.True(visibile)
        Assert.True(chiusa)
    End Sub

    <Fact>
    Public Sub StampaMostraLAnteprimaDelDocumentoDellaForm()
        Using frm = NuovaForm()
            Dim visibile As Boolean
            Dim documento = Anteprima(frm, visibile)
            Assert.True(visibile)
            Assert.NotNull(documento)
        End Using
    End Sub

    <Fact>
    Public Sub SoloLaCasellaSpuntataERiempitaDiBlu()
        Using frm = NuovaForm()
            frm.ckbNonna.CheckState = CheckState.Checked
            frm.ckbFigli.CheckState = CheckState.Indeterminate
            frm.ckbParenti.CheckState = CheckState.Unchecked
            Dim bmp = Pagina(frm)
            ' The sample point is 10 pixels into the check box, halfway down it. For example, with
            ' the group at Top 10, ckb.Top 20 and Height 17, y is CInt(88.5), which rounds to 88.
            Dim Centro = Function(ckb As CheckBox) bmp.GetPixel(
                frm.gpbControlli.Left + IntLeft + ckb.Left + 10,
                CInt(frm.gpbControlli.Top + IntTop + ckb.Top + ckb.Height / 2)).ToArgb()
            Assert.Equal(Color.Blue.ToArgb(), Centro(frm.ckbNonna))
            ' An indeterminate box must stay white too, so only Checked counts as filled.
            Assert.Equal(Color.White.ToArgb(), Centro(frm.ckbFigli))
            Assert.Equal(Color.White.ToArgb(), Centro(frm.ckbParenti))
        End Using
    End Sub

    <Fact>
    Public Sub IControlliStannoAlLoroPostoConIlLoroTesto()
        Using frm = NuovaForm()
            Dim gpbX = frm.gpbControlli.Left + IntLeft
            Dim gpbY = frm.gpbControlli.Top + IntTop
            Dim txt = frm.txtNome
            Dim rect As New Rectangle(gpbX + txt.Left, gpbY + txt.Top, txt.Width, txt.Height)
            ' This counts dark pixels (red below 128) inside the text box, skipping its one-pixel
            ' border. A 100×20 box gives 98×18 = 1764 pixels checked.
            Dim Scuri = Function(img As Bitmap) Enumerable.Range(rect.Left + 1, rect.Width - 2).Sum(
                Function(x) Enumerable.Range(rect.Top + 1, rect.Height - 2).Count(Function(y) img.GetPixel(x, y).R < 128))

            Dim bmp = Pagina(frm)
            ' Il bordo sinistro di un controllo della form e di uno del gruppo, e nulla subito prima.
            For Each pt In {New Point(gpbX, gpbY + frm.gpbControlli.Height \ 2), New Point(rect.Left, rect.Top + rect.Height \ 2)}
                Assert.Equal(Color.LightGray.ToArgb(), bmp.GetPixel(pt.X, pt.Y).ToArgb())
                Assert.Equal(Color.White.ToArgb(), bmp.GetPixel(pt.X - 1, pt.Y).ToArgb())
            Next
            Assert.NotEqual(0, Scuri(bmp))

            ' With the text emptied, no dark pixels may remain, so the earlier count came from the
            ' text itself.
            txt.Text = ""
            Assert.Equal(0, Scuri(Pagina(frm)))
        End Using
    End Sub

    <Fact>
    Public Sub CorniceVerdeEBarraDelTitolo()
        Using frm = NuovaForm()
            Dim bmp = Pagina(frm)
            Dim x = IntLeft + frm.Width \ 2
            Dim y = IntTop + frm.Height \ 2
            ' The frame is checked at the left, right and bottom edges. The right and bottom edges
            ' sit at the offset plus Width or Height, with no minus one.
            For Each pt In {New Point(IntLeft, y), New Point(IntLeft + frm.Width, y), New Point(x, IntTop + frm.Height)}
                Assert.Equal(Color.Green.ToArgb(), bmp.GetPixel(pt.X, pt.Y).ToArgb())
            Next
            ' In the middle column, the title color must stop at row 9 below the top offset and
            ' give way to white at row 10.
            Assert.Equal(SystemColors.ActiveCaption.ToArgb(), bmp.GetPixel(x, IntTop + 9).ToArgb())
            Assert.Equal(Color.White.ToArgb(), bmp.GetPixel(x, IntTop + 10).ToArgb())
        End Using
    End Sub
End Class
