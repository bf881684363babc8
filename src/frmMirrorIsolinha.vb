' Lets the user click points over the chart image drawn as the form's background and turns each
' click into metre coordinates. Pixel offsets inside the plot rectangle held in gStrucCalcArea are
' scaled by the maximum X and Y read from the Plot_MaxMin table. In length mode the distance
' between the last two clicks is shown. In area mode the clicks form a polygon: it must be closed
' before its area and perimeter are computed. The click handler appends to sArray and advances
' fintIndex, Paint redraws from them, and clear or a mode change empties them.
Imports System.ComponentModel

Public Class frmMirrorIsolinha
    ''' <summary>
    ''' Set by MouseMove when the cursor is over the save or print button. The MouseLeave fired on
    ''' entering that button then keeps both visible, and MouseLeave resets the flag after reading
    ''' it.
    ''' </summary>
    Dim fblnShowCmdSave As Boolean = False

    ''' <summary>
    ''' Clicked points in click order, or Nothing when none. After each accepted click its length
    ''' equals fintIndex.
    ''' </summary>
    Dim sArray() As Coord
    ''' <summary>
    ''' Count of stored points and index of the next one. Paint loops to fintIndex - 1, so it must
    ''' stay in step with sArray.
    ''' </summary>
    Dim fintIndex As Integer = 0
    ''' <summary>
    ''' Metre extent of the plot, read once on Load. It stays 0 until then, which would map every
    ''' click to 0 m.
    ''' </summary>
    Dim fsngValorMaxX As Single = 0
    Dim fsngValorMaxY As Single = 0
    ''' <summary>
    ''' True once the closing segment is drawn. Clicks are ignored and Paint draws the closing line
    ''' until it is reset.
    ''' </summary>
    Dim fblnIsPolFechado As Boolean = False

    ''' <summary>
    ''' X/Y are metres from the plot origin, XTotal/YTotal are metres relative to the first point,
    ''' and XMaq/YMaq are the form pixel position used for drawing.
    ''' </summary>
    Structure Coord
        Dim X As Single
        Dim Y As Single
        Dim XTotal As Single
        Dim YTotal As Single
        Dim XMaq As Single
        Dim YMaq As Single
    End Structure

    Private Sub frmMirrorIsolinha_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

    End Sub
    Private Sub frmMirrorIsolinha_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Restores the isoline toolbar state and zeroes the four range area totals, so a companion
        ' totals form does not show stale values.
        frmMain.sub_AjustaMenuToolBar(, , , , frmMain._tbToolBar_Isolinhas, , True)

        ' colocar a 0 as áreas  dos intervalos
        gStrucUserRangesIC.Range1TotalArea = 0
        gStrucUserRangesIC.Range2TotalArea = 0
        gStrucUserRangesIC.Range3TotalArea = 0
        gStrucUserRangesIC.Range4TotalArea = 0

        If frmMain.MGE_CheckIsFormOpened("frmTotalAreasRanges") = True Then
            frmTotalAreasRanges.Close()
        End If

    End Sub
    Private Sub frmMirrorIsolinha_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    End Sub
    Private Sub frmMirrorIsolinha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' String ids are a base plus the language offset. The elapsed time is rounded to whole
        ' units and added to the title only when positive.
        If gdblTempoGasto > 0 Then
            Me.Text = GetStrings(430 + gintLanguage) + " " + CStr(Math.Round(gdblTempoGasto, 0))
        Else
            Me.Text = GetStrings(429 + gintLanguage)
        End If

        ' Must run before any click or mouse move, because every pixel-to-metre conversion
        ' multiplies by these maxima.
        CalcularMaxXY()
        lblArea.Text = ""
        lblPerimetro.Text = ""
        ' Area mode enables the area group and locks the length option; otherwise the reverse.
        If optArea.Checked = True Then
            gbCalcArea.Enabled = True
            optComprimento.Enabled = False
        Else
            gbCalcArea.Enabled = False
            optComprimento.Enabled = True
        End If

    End Sub

    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmMain
        frmMain.Show()
    End Sub

    Private Sub CalcularMaxXY()

        'pesquisar todos os pontos da tabela para calcular os max X e Max Y

        Dim mrsCalib As DAO.Recordset

        mrsCalib = gdbTrab.OpenRecordset("Plot_MaxMin", DAO.RecordsetTypeEnum.dbOpenDynaset)

        ' One MoveNext runs before the fields are read, so the values come from the record after
        ' the one the recordset opens on.
        mrsCalib.MoveNext()
        fsngValorMaxX = mrsCalib.Fields("Xm").Value
        fsngValorMaxY = mrsCalib.Fields("Ym").Value

        mrsCalib.Close()

    End Sub

    Public Sub Sub_UpdateLanguage_frmMirrorIsolinha()

        Me.Text = GetStrings(429 + gintLanguage)

    End Sub
    Private Sub SaveChartIsolinha_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmdSaveChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveChart.Click
        Dim strName1 As String = ""
        Dim strName As String = ""
        Dim MyDialog As New SaveFileDialog

        Try
            ' The chosen path receives the form's background image; any exception during the
            ' dialog or save shows a localized error.
            MyDialog.InitialDirectory = gstrAppPath + "Working"
            MyDialog.Filter = "Files (*.jpg)|*.jpg"
            MyDialog.Title = GetStrings(192 + gintLanguage)
            If MyDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                BackgroundImage.Save(MyDialog.FileName)
            End If
        Catch Excp As Exception
            MsgBox(GetStrings(442 + gintLanguage), MsgBoxStyle.Critical)
        End Try

        MyDialog.Dispose()
    End Sub

    ''' <summary>
    ''' The save and print buttons only appear while the pointer is over the form.
    ''' </summary>
    Private Sub frmMirrorIsolinha_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        cmdSaveChart.Visible = True
        cmdPrint.Visible = True
    End Sub

    Private Sub frmMirrorIsolinha_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        If fblnShowCmdSave = False Then
            cmdSaveChart.Visible = False
            cmdPrint.Visible = False
        End If
        fblnShowCmdSave = False
    End Sub

    Private Sub cmdSaveChart_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSaveChart.MouseEnter

    End Sub

    Private Sub frmMirrorIsolinha_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        ' The bounds test is inclusive on both edges. Hovering a button marks it to stay visible
        ' through the following MouseLeave.
        If e.X >= Me.cmdSaveChart.Location.X And e.X <= Me.cmdSaveChart.Location.X + Me.cmdSaveChart.Width Then
            If e.Y >= Me.cmdSaveChart.Location.Y And e.Y <= Me.cmdSaveChart.Location.Y + cmdSaveChart.Height Then
                Me.cmdSaveChart.Visible = True
                fblnShowCmdSave = True
            End If
        End If

        If e.X >= Me.cmdPrint.Location.X And e.X <= Me.cmdPrint.Location.X + Me.cmdPrint.Width Then
            If e.Y >= Me.cmdPrint.Location.Y And e.Y <= Me.cmdPrint.Location.Y + Me.cmdPrint.Height Then
                Me.cmdPrint.Visible = True
                fblnShowCmdSave = True
            End If
        End If

        ' Linear map from pixel to metres. With XMinG=50, XMaxG=450, max X 200 and e.X=250:
        ' (200*200)/400 = 100 m. Outside the plot the label shows 0.
        If e.X >= gStrucCalcArea.XMinG And e.X <= gStrucCalcArea.XMaxG Then
            Label1.Text = "X= " & CStr(((e.X - gStrucCalcArea.XMinG) * fsngValorMaxX) / (gStrucCalcArea.XMaxG - gStrucCalcArea.XMinG)) & " m"
        Else
            Label1.Text = CStr(0)
        End If

        If e.Y >= gStrucCalcArea.YMinG And e.Y <= gStrucCalcArea.YmaxG Then
            ' Screen Y grows downward, so the offset is taken from YmaxG. With YMinG=20,
            ' YmaxG=320, max Y 60 and e.Y=170: (150*60)/300 = 30 m.
            Label2.Text = "Y= " & CStr(((gStrucCalcArea.YmaxG - e.Y) * fsngValorMaxY) / (gStrucCalcArea.YmaxG - gStrucCalcArea.YMinG)) & " m"
        Else
            Label2.Text = CStr(0)
        End If

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Dim doc As New System.Drawing.Printing.PrintDocument

        ' Page setup edits the new document's settings in monochrome. The PrintPage handler is
        ' attached before preview, and the preview dialog drives the rendering.
        PageSetupDialog1.Document = doc
        PageSetupDialog1.Document.DefaultPageSettings.Color = False

        PageSetupDialog1.ShowDialog()
        AddHandler doc.PrintPage, New Printing.PrintPageEventHandler(AddressOf rptProdutos)

        Dim printPreview As New PrintPreviewDialog()

        With printPreview
            .Document = doc
            .WindowState = FormWindowState.Maximized
            .PrintPreviewControl.Zoom = 1
            .Text = "Print Chart"
            .ShowDialog()
        End With
        printPreview.Dispose()
        doc.Dispose()

    End Sub

    Private Sub rptProdutos(ByVal sender As Object, ByVal Relatorio As Printing.PrintPageEventArgs)

        ' Draws the background image once at the top-left of the margins at its own size.
        ' HasMorePages is never set, so output is a single page.
        Relatorio.Graphics.DrawImage(Me.BackgroundImage, _
                                              Relatorio.MarginBounds.X, _
                                              Relatorio.MarginBounds.Y)

    End Sub

    Private Sub cmdFecharPolig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFecharPolig.Click

        ' Nothing to close if no point was clicked.
        If IsNothing(sArray) Then
            Exit Sub
        End If

        Dim intIndexLast As Integer
        Dim fntNumber As Font
        Dim lapisPolygon As Pen

        intIndexLast = sArray.Length - 1
        fntNumber = New Font("Arial", 12, FontStyle.Bold)

        ' A polygon needs at least three points. The segment from the last point back to point 0
        ' is drawn directly on screen, and the flag makes Paint repeat it later.
        If (sArray.Length > 2) Then
            'create the new pen and set up some of its properties
            lapisPolygon = New Pen(Color.Navy, 3)
            Using grfChart As Graphics = Me.CreateGraphics
                grfChart.DrawLine(lapisPolygon, sArray(intIndexLast).XMaq, sArray(intIndexLast).YMaq, sArray(0).XMaq, sArray(0).YMaq)
            End Using
            lapisPolygon.Dispose()
            fblnIsPolFechado = True
        Else
            MsgBox("Não é possível fechar o poligono pois existem menos que 3 pontos!", MsgBoxStyle.Information)
        End If
        fntNumber.Dispose()


    End Sub

    Private Sub frmMirrorIsolinha_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Dim solidbrushNavy As SolidBrush
        Dim rectPoints As Rectangle
        Dim fntNumber As Font
        Dim lapisPolygon As Pen
        Dim fsngComp As Single

        ' In length mode only two points are kept: a click after the second one discards the pair
        ' and repaints before this click becomes point 0.
        If optArea.Checked = False Then
            If fintIndex = 2 Then
                sArray = Nothing
                fintIndex = 0
                Me.Refresh()
            End If
        End If

        If fblnIsPolFechado = True Then
            Exit Sub
        End If

        ' Clicks outside the inclusive plot rectangle are rejected. The labels briefly show raw
        ' pixel offsets, which the next MouseMove overwrites.
        If (e.X >= gStrucCalcArea.XMinG And e.X <= gStrucCalcArea.XMaxG And e.Y >= gStrucCalcArea.YMinG And e.Y <= gStrucCalcArea.YmaxG) Then
            Label1.Text = CStr(e.X - gStrucCalcArea.XMinG)
            Label2.Text = CStr(gStrucCalcArea.YmaxG - e.Y)
        Else
            MsgBox("O ponto selecionado deve estar dentro da área do gráfico!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Grows the array by one slot while keeping earlier points, so index fintIndex is the new
        ' point.
        ReDim Preserve sArray(fintIndex)

        ' Same pixel-to-metre mapping as MouseMove, with Y inverted from YmaxG.
        sArray(fintIndex).X = e.X - gStrucCalcArea.XMinG
        sArray(fintIndex).X = (sArray(fintIndex).X * fsngValorMaxX) / (gStrucCalcArea.XMaxG - gStrucCalcArea.XMinG)

        sArray(fintIndex).Y = gStrucCalcArea.YmaxG - e.Y
        sArray(fintIndex).Y = (sArray(fintIndex).Y * fsngValorMaxY) / (gStrucCalcArea.YmaxG - gStrucCalcArea.YMinG)

        sArray(fintIndex).XMaq = e.X
        sArray(fintIndex).YMaq = e.Y

        ' Offsets from point 0 keep the area sums small. Point 0 itself is (0,0).
        If fintIndex = 0 Then
            sArray(fintIndex).XTotal = 0
            sArray(fintIndex).YTotal = 0
        Else
            sArray(fintIndex).XTotal = sArray(fintIndex).X - sArray(0).X
            sArray(fintIndex).YTotal = sArray(fintIndex).Y - sArray(0).Y
        End If


        solidbrushNavy = New SolidBrush(Color.Navy)
        rectPoints = New Rectangle(e.X, e.Y, 5, 5)
        fntNumber = New Font("Arial", 12, FontStyle.Bold)
        ' Drawing through CreateGraphics is not retained. Paint rebuilds the same marks, line and
        ' number from sArray when the form repaints.
        Dim grfChart As Graphics = Me.CreateGraphics

        If fintIndex > 0 Then
            'create the new pen and set up some of its properties
            lapisPolygon = New Pen(Color.Navy, 3)
            grfChart.FillRectangle(solidbrushNavy, rectPoints)
            grfChart.DrawLine(lapisPolygon, sArray(fintIndex - 1).XMaq, sArray(fintIndex - 1).YMaq, sArray(fintIndex).XMaq, sArray(fintIndex).YMaq)
            lapisPolygon.Dispose()
        End If

        grfChart.FillRectangle(solidbrushNavy, rectPoints)
        grfChart.DrawString(CStr(fintIndex), fntNumber, solidbrushNavy, sArray(fintIndex).XMaq, sArray(fintIndex).YMaq)

        solidbrushNavy.Dispose()
        fntNumber.Dispose()
        grfChart.Dispose()

        If optArea.Checked = False Then
            If fintIndex > 0 Then
                ' Straight-line distance in metres between the last two points. Differences of
                ' XTotal equal differences of X, so (0,0) to (3,4) shows 5 m.
                fsngComp = Math.Sqrt(((sArray(fintIndex).XTotal - sArray(fintIndex - 1).XTotal) ^ 2) + ((sArray(fintIndex).YTotal - sArray(fintIndex - 1).YTotal) ^ 2))
                lblComp.Text = CStr(fsngComp) & " m"
            End If
        End If

        ' Incremented last, so every step above indexes the point just added.
        fintIndex = fintIndex + 1

    End Sub

    Private Sub cmdCalcArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcArea.Click
        Dim Area1 As Single
        Dim Area2 As Single
        Dim AreaAbs As Single
        Dim intIndex As Integer
        Dim intindex2 As Integer
        Dim fsngPerimedro As Single
        Dim fsngAreaPoligono As Single

        ' Area needs the closing edge, so the polygon must be closed first; this also guarantees
        ' at least three points.
        If fblnIsPolFechado = False Then
            MsgBox("É necessário fechar o polígono.", MsgBoxStyle.Information)
            Exit Sub
        End If

        'para calcular area:
        Area1 = 0
        ' Shoelace formula in two halves using coordinates relative to point 0, wrapping index 0
        ' to the last point. Area1 collects -x(i-1)*y(i) and Area2 collects x(i)*y(i-1).
        For intIndex = 0 To sArray.Length - 1
            If intIndex = 0 Then
                Area1 = Area1 - sArray(sArray.Length - 1).XTotal * sArray(intIndex).YTotal
            Else
                Area1 = Area1 - sArray(intIndex - 1).XTotal * sArray(intIndex).YTotal
            End If
        Next


        Area2 = 0
        For intindex2 = 0 To sArray.Length - 1
            If intindex2 = 0 Then
                Area2 = Area2 + sArray(intindex2).XTotal * sArray(sArray.Length - 1).YTotal
            Else
                Area2 = Area2 + sArray(intindex2).XTotal * sArray(intindex2 - 1).YTotal
            End If
        Next

        ' Signed area. The square (0,0),(0,10),(10,10),(10,0), clicked clockwise with Y up, gives
        ' Area1=0 and Area2=200, so 100. The reverse order gives -100.
        AreaAbs = (Area1 + Area2) / 2

        fsngPerimedro = FunSngCalcPerimetro(sArray)

        ' A zero or negative result, which comes from the other winding, or a perimeter of -1 from
        ' a failure, shows the error instead of results.
        If AreaAbs > 0 And fsngPerimedro > -1 Then
            MsgBox("A Área total do polígono é: " & CStr(AreaAbs) & " m2" & Chr(10) & Chr(13) &
                   "O Perímetro é: " & CStr(fsngPerimedro), MsgBoxStyle.Information)
            lblArea.Text = "A= " & CStr(AreaAbs) & " m2"
            lblPerimetro.Text = "P= " & CStr(fsngPerimedro) & " m "
        Else
            MsgBox("Não foi possível calcular a área do polígono." & _
                   "Tente construir o polígono seguindo o sentido horário.", MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' The untyped parameter is resolved late, so Length and the fields are looked up at run time.
    ''' Any exception makes the result -1. The loop sums each edge, including last back to first, so
    ''' the square above gives 40.
    ''' </summary>
    Private Function FunSngCalcPerimetro(ByVal pArray) As Object
        Dim intIndex As Integer
        Dim intSize As Short
        Dim sngTempCompr As Single
        Try
            intSize = pArray.Length

            sngTempCompr = 0

            For intIndex = 0 To intSize - 1
                If intIndex = intSize - 1 Then
                    sngTempCompr = sngTempCompr + Math.Sqrt(((pArray(intIndex).XTotal - pArray(0).XTotal) ^ 2) + ((pArray(intIndex).YTotal - pArray(0).YTotal) ^ 2))
                Else
                    sngTempCompr = sngTempCompr + Math.Sqrt(((pArray(intIndex).XTotal - pArray(intIndex + 1).XTotal) ^ 2) + ((pArray(intIndex).YTotal - pArray(intIndex + 1).YTotal) ^ 2))
                End If
            Next

            FunSngCalcPerimetro = sngTempCompr
        Catch Excp As Exception
            FunSngCalcPerimetro = -1
        End Try

    End Function

    Private Sub cmdLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLimpar.Click
        ' Empties all point state; Refresh lets Paint clear the drawn polygon.
        sArray = Nothing
        fintIndex = 0
        fblnIsPolFechado = False
        lblArea.Text = ""
        lblPerimetro.Text = ""
        Me.Refresh()
    End Sub


    Private Sub frmMirrorIsolinha_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

    End Sub

    Private Sub frmMirrorIsolinha_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize


    End Sub

    Private Sub frmMirrorIsolinha_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

    End Sub

    Private Sub frmMirrorIsolinha_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Static fdblX As Single = 0
        Static fdblY As Single = 0

        Dim solidbrushNavy As SolidBrush
        Dim rectPoints As Rectangle
        Dim fntNumber As Font
        Dim lapisPolygon As Pen

        ' When sArray is Nothing, fintIndex is 0, so the loop body never runs.
        For fintIndexLastt As Integer = 0 To fintIndex - 1

            solidbrushNavy = New SolidBrush(Color.Navy)
            rectPoints = New Rectangle(sArray(fintIndexLastt).XMaq, sArray(fintIndexLastt).YMaq, 5, 5)
            fntNumber = New Font("Arial", 12, FontStyle.Bold)

            If fintIndexLastt > 0 Then
                'create the new pen and set up some of its properties
                lapisPolygon = New Pen(Color.Navy, 3)
                e.Graphics.FillRectangle(solidbrushNavy, rectPoints)
                e.Graphics.DrawLine(lapisPolygon, sArray(fintIndexLastt - 1).XMaq, sArray(fintIndexLastt - 1).YMaq, sArray(fintIndexLastt).XMaq, sArray(fintIndexLastt).YMaq)
                ' The closing edge is drawn only on the final point and only when the polygon has
                ' been closed.
                If fintIndexLastt = fintIndex - 1 And fblnIsPolFechado = True Then
                    'fecha o poligono
                    e.Graphics.DrawLine(lapisPolygon, sArray(fintIndexLastt).XMaq, sArray(fintIndexLastt).YMaq, sArray(0).XMaq, sArray(0).YMaq)
                End If
                lapisPolygon.Dispose()
            End If

            e.Graphics.FillRectangle(solidbrushNavy, rectPoints)
            e.Graphics.DrawString(CStr(fintIndexLastt), fntNumber, solidbrushNavy, sArray(fintIndexLastt).XMaq, sArray(fintIndexLastt).YMaq)
            solidbrushNavy.Dispose()
            fntNumber.Dispose()
        Next

    End Sub

    ''' <summary>
    ''' Both modes share sArray but read it differently, so switching disables or enables the area
    ''' group and discards current points and results.
    ''' </summary>
    Private Sub optComprimento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optComprimento.CheckedChanged
        If optComprimento.Checked = True Then
            gbCalcArea.Enabled = False
        Else
            gbCalcArea.Enabled = True
        End If
        sArray = Nothing
        fintIndex = 0
        fblnIsPolFechado = False
        Me.Refresh()
        lblArea.Text = ""
        lblComp.Text = ""
        lblPerimetro.Text = ""

    End Sub

    Private Sub cmdCalcTotalAreas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcTotalAreas.Click

        ' Opens the totals form; closing this form also closes that one if it is open.
        frmTotalAreasRanges.Show()
    End Sub
End Class
