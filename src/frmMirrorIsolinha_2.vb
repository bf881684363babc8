''' <summary>
''' Shows a chart held in the form's background image and lets the user print it or save it as a
''' JPG-filtered file. BackgroundImage is the shared state: the print path draws it through
''' rptProdutos, and the save path writes it directly. On construction the form becomes an MDI child
''' of frmMain.
''' </summary>
Public Class frmMirrorIsolinha_2

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim doc As Printing.PrintDocument
        Dim dialog As PrintPreviewDialog

        doc = New Printing.PrintDocument
        ' Page setup runs before the preview is built, so the margins the user picks there are the
        ' ones rptProdutos later reads.
        PageSetupDialog1.Document = doc
        PageSetupDialog1.Document.DefaultPageSettings.Color = False

        PageSetupDialog1.ShowDialog()

        AddHandler doc.PrintPage, AddressOf rptProdutos

        dialog = New PrintPreviewDialog
        With dialog
            .Document = doc
            .WindowState = FormWindowState.Maximized
            .PrintPreviewControl.Zoom = 1
            .Text = "Print Chart"
            .ShowDialog()
        End With
        dialog.Dispose()
        doc.Dispose()

    End Sub

    Private Sub cmdSaveChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveChart.Click
        Dim FileName As String = ""
        Dim FilterIndex As String = ""
        Dim FiltDlg As New SaveFileDialog

        With FiltDlg
            Try
                ' The save dialog's strings come from GetStrings, offset by gintLanguage for the
                ' current language.
                .InitialDirectory = gstrAppPath & "Working"
                .Filter = "Files (*.jpg)|*.jpg"
                .Title = GetStrings(192 + gintLanguage)
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Me.BackgroundImage.Save(.FileName)
                End If
            Catch ex As Exception
                MsgBox(GetStrings(442 + gintLanguage), MsgBoxStyle.Critical)
            End Try
        End With
        FiltDlg.Dispose()

    End Sub


    Private Sub frmMirrorIsolinha_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub rptProdutos(ByVal sender As Object, _
                            ByVal Relatorio As System.Drawing.Printing.PrintPageEventArgs)

        ' The image is drawn once at its native size from the top-left margin corner, with no
        ' scaling; because HasMorePages is left unset, the job is a single page.
        Relatorio.Graphics.DrawImage(Me.BackgroundImage, Relatorio.MarginBounds.X, Relatorio.MarginBounds.Y)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.MdiParent = frmMain
        frmMain.Show()
    End Sub

    Private Sub cmdClipBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClipBoard.Click

    End Sub

    Private Sub cmdCalcTotalAreas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcTotalAreas.Click
        frmTotalAreasRanges.Show()

    End Sub
End Class
