' Prints an image of this form by drawing its controls onto a print preview page. The print button
' attaches the print document to a preview dialog. Each page request walks the form's control
' tree, drawing each control as an outline with its text. The form's outline and a caption strip
' are drawn last, offset by the same fixed margins.
Imports System.Drawing.Printing
Imports System.Windows.Forms.PrintPreviewDialog

Public Class Form1

    Private WithEvents m_pdcStampa As New PrintDocument()
    Private m_ppdAnteprima As New PrintPreviewDialog
    Private IntLeft As Integer = 150
    Private IntTop As Integer = 50

    Private Sub btnEsci_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnStampa.Click

        With ppdAnteprima
            ' imposta larghezza e altezza della finestra di anteprima
            .Width = 640
            .Height = 480
            ' imposta il controller della stampante di default
            m_pdcStampa.PrintController = New StandardPrintController
            .Document = m_pdcStampa     ' collega il componente della stampa
            .StartPosition = FormStartPosition.CenterScreen
            .ShowDialog(Me)             ' mostra l'anteprima di stampa
        End With
    End Sub

    Private Sub m_pdcStampa_PrintPage(ByVal sender As Object, _
                   ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_pdcStampa.PrintPage


        ' Controls are drawn before the form's outline and caption strip, so the strip is painted
        ' over any control text in the top 10 pixels.
        TrovaControlli(e.Graphics, Me)

        e.Graphics.DrawRectangle(Pens.Green, IntLeft, IntTop, Me.Width, Me.Height)
        e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, IntLeft, IntTop, Me.Width, 10)

        ' Only one page is ever produced.
        e.HasMorePages = False

    End Sub

    Private Sub TrovaControlli(ByVal Grp As Graphics, ByVal CtrForm As Control)
        Dim i As Integer
        Dim j As Integer
        Dim CtrControllo As Control

        ' A form's children are offset only by the margins, so with the defaults a control at Left
        ' 10 is drawn at X 160.
        i = IntTop
        j = IntLeft

        ' For a GroupBox at Left 20 and Top 30, its children are offset to X 170 and Y 80, since
        ' child coordinates are relative to the group.
        If Not TypeOf CtrForm Is Form Then 'se il controllo che riceve una form non è una form si deve tener conto della posizione in piedi delle form super
            i = CtrForm.Top + IntTop
            j = CtrForm.Left + IntLeft
        End If

        For Each CtrControllo In CtrForm.Controls
            If TypeOf CtrControllo Is CheckBox Then
                StampaControllo(True, False, Color.LightGray, i, j, CtrControllo, Grp, StringAlignment.Near)

            ElseIf TypeOf CtrControllo Is GroupBox Then
                StampaControllo(False, True, Color.LightGray, i, j, CtrControllo, Grp, StringAlignment.Near)
                'lancia la procedura ricorsiva
                TrovaControlli(Grp, CtrControllo)
            Else
                StampaControllo(False, True, Color.LightGray, i, j, CtrControllo, Grp, StringAlignment.Near)
            End If
        Next CtrControllo
    End Sub

    Private Sub StampaControllo(ByVal BlnCheckbox As Boolean, ByVal blnDisegnaBordo As Boolean, ByVal ClrColoreBordo As Color, ByVal IntTopControllo As Integer, ByVal IntLeftControllo As Integer, ByVal CtrControllo As Control, ByVal grp As Graphics, ByVal Allineamento As StringAlignment)
        Dim drwPen As Pen
        Dim Rettangolo As RectangleF
        Dim drwLocation As Point
        Dim chkControlloCheck As CheckBox


        drwPen = New Pen(ClrColoreBordo)

        ' The control's client-relative position is shifted by the offset passed in, giving its
        ' rectangle on the page.
        Rettangolo = New RectangleF(CtrControllo.Left + IntLeftControllo, CtrControllo.Top + IntTopControllo, CtrControllo.Width, CtrControllo.Height)


        If blnDisegnaBordo Then
            grp.DrawRectangle(drwPen, Rettangolo.Left, Rettangolo.Top, CtrControllo.Width, CtrControllo.Height)
        End If

        If BlnCheckbox Then

            ' This centres a 10-pixel box vertically. For a control drawn at Y 100 with Height 20,
            ' the box top is 105.
            drwLocation.Y = Rettangolo.Top + Rettangolo.Height / 2 - 5
            drwLocation.X = Rettangolo.Left + 5

            ' This cast assumes that BlnCheckbox is True only when the control is a CheckBox.
            chkControlloCheck = CtrControllo

            grp.DrawRectangle(drwPen, drwLocation.X, drwLocation.Y, 10, 10)

            If chkControlloCheck.CheckState = CheckState.Checked Then
                ' A checked box gets a 6x6 fill, inset 2 pixels inside the 10x10 outline.
                grp.FillRectangle(Brushes.Blue, drwLocation.X + 2, drwLocation.Y + 2, 6, 6)
            End If

            ' The label starts 18 pixels to the right, past the box.
            grp.DrawString(CtrControllo.Text, Me.Font, Brushes.Black, Rettangolo.Left + 18, Rettangolo.Top)
        Else

            Dim drwFormat As StringFormat

            ' LineLimit draws only whole lines that fit inside the rectangle, so text that is too
            ' tall is cut at a line boundary.
            drwFormat = New StringFormat(StringFormatFlags.LineLimit)
            drwFormat.Alignment = Allineamento

            ' disegna il testo per altri controlli diversi da checkbox
            grp.DrawString(CtrControllo.Text, Me.Font, Brushes.Black, Rettangolo, drwFormat)
            drwFormat.Dispose()
        End If


        drwPen.Dispose()
    End Sub
End Class
