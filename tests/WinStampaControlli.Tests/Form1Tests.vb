<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    <Fact>
    Public Sub AvvioApreForm1EdEsciTerminaIlProgramma()
        Dim visibile, chiusa As Boolean
        Dim tmr As New Timer With {.Interval = 200}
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
End Class
