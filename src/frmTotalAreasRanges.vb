''' <summary>
''' Shows how much surveyed area falls into each user-defined IC range. CalcArea reads grid points
''' from the work database and adds one cell's area per point to the shared global range totals. It
''' keeps only points inside the defined polygon, or all points when no polygon exists. The Load
''' handler must call CalcArea first, then lists each defined range with its area and percentage in
''' the grid. It then resets the global totals to zero so the next opening starts from zero. The
''' constructor makes the main form this form's MDI parent and shows it.
''' </summary>
Public Class frmTotalAreasRanges

    ''' <summary>
    ''' Adds one cell's area to the global range total for each grid point that falls inside the
    ''' polygon (every grid point when none is defined). It relies on the totals being zero on entry.
    ''' </summary>
    Private Sub CalcArea()
        Dim vldtbConexao2 As New System.Data.OleDb.OleDbConnection
        Dim vldtCMD2 As New System.Data.OleDb.OleDbCommand
        Dim vldtAdapter2 As New System.Data.OleDb.OleDbDataAdapter
        Dim vldblArea As Double
        Dim vldblxM As Double
        Dim vldblYm As Double
        Dim vludtbDetecColetadas2 As DAO.Recordset
        Dim vldtTable As New DataTable
        vldtbConexao2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        vldtCMD2.Connection = vldtbConexao2
        ' If opening the connection or filling the table fails, the objects created above are
        ' disposed and the exception is rethrown to the Load handler.
        Try
            vldtbConexao2.Open()
            vldtCMD2.CommandText = "SELECT * FROM Coord_Final Where Original = 0;"
            vldtAdapter2.SelectCommand = vldtCMD2
            vldtAdapter2.Fill(vldtTable)
        Catch
            vldtbConexao2.Close()
            vldtbConexao2.Dispose()
            vldtCMD2.Dispose()
            vldtAdapter2.Dispose()
            vldtTable.Dispose()
            Throw
        End Try

        vludtbDetecColetadas2 = gdbTrab.OpenRecordset("Plot_MaxMin", DAO.RecordsetTypeEnum.dbOpenDynaset)
        ' The cursor is advanced one record before reading, so Xm and Ym come from the record
        ' after the first one in Plot_MaxMin.
        vludtbDetecColetadas2.MoveNext()
        vldblxM = vludtbDetecColetadas2.Fields("Xm").Value  ''valor metros por coordenada Xm
        vldblYm = vludtbDetecColetadas2.Fields("Ym").Value  ''valor metros por coordenada Ym   
        vludtbDetecColetadas2.Close()
        ' Cell area is the X extent divided by the X divisions, times the Y extent divided by the
        ' Y divisions. For example, Xm = 100, Ym = 50 and 10 by 5 divisions give (100 / 10) * (50
        ' / 5) = 100 square metres.
        vldblArea = (vldblxM / (gintQtdeDivX) * vldblYm / (gintQtdeDivY)) '' área em metros qudrados de cada quadrado
        vldblArea = Math.Round(vldblArea, 2)

        vldtbConexao2.Close()

        For Each dr As DataRow In vldtTable.Rows
            Dim X, Y As Single
            Dim CoordPoli() As CoordPoligono
            X = dr("UTM_Easting") : Y = dr("UTM_Northing")
            ' With no polygon defined, every grid point is counted.
            If Not gStrDefPolingono Is Nothing Then
                ' When TipoCoordenadas is 1, the polygon's UTM coordinates are copied into
                ' CoordPoli so they match the UTM easting and northing of each point. Otherwise
                ' the polygon array is used as it is.
                If gStructPreferencia.TipoCoordenadas = 1 Then
                    ReDim CoordPoli(gStrDefPolingono.Length - 1)
                    For j As Short = 0 To gStrDefPolingono.Length - 1
                        CoordPoli(j).YCoord = gStrDefPolingono(j).YCoordUTM
                        CoordPoli(j).XCoord = gStrDefPolingono(j).XCoordUTM
                    Next
                Else
                    CoordPoli = gStrDefPolingono
                End If
            End If
                If gStrDefPolingono Is Nothing OrElse PointInPolygon_Coord(CoordPoli, X, Y) Then
                    Debug.Print("Esta dentro do polígono")
                    ' Each range is half-open, from Min inclusive to Max exclusive, and the first
                    ' range that matches wins. With ranges 0 to 1 and 1 to 2, an IC of 1 counts in
                    ' range 2. An IC outside all four ranges, including one equal to Range4Max,
                    ' adds no area.
                    If (dr("IC") >= gStrucUserRangesIC.Range1Min And dr("IC") < gStrucUserRangesIC.Range1Max) Then
                        gStrucUserRangesIC.Range1TotalArea += vldblArea
                    ElseIf (dr("IC") >= gStrucUserRangesIC.Range2Min And dr("IC") < gStrucUserRangesIC.Range2Max) Then
                        gStrucUserRangesIC.Range2TotalArea += vldblArea
                    ElseIf (dr("IC") >= gStrucUserRangesIC.Range3Min And dr("IC") < gStrucUserRangesIC.Range3Max) Then
                        gStrucUserRangesIC.Range3TotalArea += vldblArea
                    ElseIf (dr("IC") >= gStrucUserRangesIC.Range4Min And dr("IC") < gStrucUserRangesIC.Range4Max) Then
                        gStrucUserRangesIC.Range4TotalArea += vldblArea
                    End If
                End If
        Next

        ' The totals are rounded again after summing because adding many two-decimal cell areas
        ' can leave long fractional digits.
        gStrucUserRangesIC.Range1TotalArea = Math.Round(gStrucUserRangesIC.Range1TotalArea, 2)
        gStrucUserRangesIC.Range2TotalArea = Math.Round(gStrucUserRangesIC.Range2TotalArea, 2)
        gStrucUserRangesIC.Range3TotalArea = Math.Round(gStrucUserRangesIC.Range3TotalArea, 2)
        gStrucUserRangesIC.Range4TotalArea = Math.Round(gStrucUserRangesIC.Range4TotalArea, 2)
        vldtbConexao2.Close()
        vldtbConexao2.Dispose()
        vldtCMD2.Dispose()
        vldtAdapter2.Dispose()
        vldtTable.Dispose()

    End Sub

    Private Sub frmTotalAreasRanges_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CalcArea()
        Dim vlSomaTotalArea As Double
        ' The percentage base adds all four totals, even when fewer ranges are defined and shown.
        vlSomaTotalArea = gStrucUserRangesIC.Range1TotalArea + gStrucUserRangesIC.Range2TotalArea + gStrucUserRangesIC.Range3TotalArea + gStrucUserRangesIC.Range4TotalArea
        Dim o(5) As String, m(5) As String, n(5) As String, p(5) As String
        ' Rows are added in order 1, 2, 3, 4, so Rows(row - 1) is the row just added, provided the
        ' grid starts empty. Values of row above 4 match no Case and add nothing.
        For row As Integer = 1 To gStructPreferencia.TotalDeRangesDefinidos
            Select Case row
                Case 1
                    o(0) = row : o(1) = "   " : o(2) = gStrucUserRangesIC.Range1Min : o(3) = gStrucUserRangesIC.Range1Max : o(4) = gStrucUserRangesIC.Range1TotalArea
                    ' Percentage is the range total over the sum of all totals. For example,
                    ' totals of 300 and 100 give 75 and 25.
                    o(5) = Math.Round(((gStrucUserRangesIC.Range1TotalArea / vlSomaTotalArea) * 100), 2)
                    Me.dgAreaTotalRanges.Rows.Add(o)
                    dgAreaTotalRanges.Rows(row - 1).Cells("Colcor").Style.BackColor = gStrucGraficoIsolinhas.CorFundoRange1
                Case 2
                    m(0) = row : m(1) = "   " : m(2) = gStrucUserRangesIC.Range2Min : m(3) = gStrucUserRangesIC.Range2Max : m(4) = gStrucUserRangesIC.Range2TotalArea
                    m(5) = Math.Round(((gStrucUserRangesIC.Range2TotalArea / vlSomaTotalArea) * 100), 2)
                    Me.dgAreaTotalRanges.Rows.Add(m)
                    dgAreaTotalRanges.Rows(row - 1).Cells("Colcor").Style.BackColor = gStrucGraficoIsolinhas.CorFundoRange2
                Case 3
                    n(0) = row : n(1) = "   " : n(2) = gStrucUserRangesIC.Range3Min : n(3) = gStrucUserRangesIC.Range3Max : n(4) = gStrucUserRangesIC.Range3TotalArea
                    n(5) = Math.Round(((gStrucUserRangesIC.Range3TotalArea / vlSomaTotalArea) * 100), 2)
                    Me.dgAreaTotalRanges.Rows.Add(n)
                    dgAreaTotalRanges.Rows(row - 1).Cells("Colcor").Style.BackColor = gStrucGraficoIsolinhas.CorFundoRange3
                Case 4
                    p(0) = row : p(1) = "   " : p(2) = gStrucUserRangesIC.Range4Min : p(3) = gStrucUserRangesIC.Range4Max
                    p(4) = gStrucUserRangesIC.Range4TotalArea
                    p(5) = Math.Round(((gStrucUserRangesIC.Range4TotalArea / vlSomaTotalArea) * 100), 2)
                    Me.dgAreaTotalRanges.Rows.Add(p)
                    dgAreaTotalRanges.Rows(row - 1).Cells("Colcor").Style.BackColor = gStrucGraficoIsolinhas.CorFundoRange4
            End Select
        Next
        ' CalcArea adds onto these globals, so without this reset a second opening of the form
        ' would count every area twice.
        gStrucUserRangesIC.Range1TotalArea = 0 : gStrucUserRangesIC.Range2TotalArea = 0 : gStrucUserRangesIC.Range3TotalArea = 0 : gStrucUserRangesIC.Range4TotalArea = 0
    End Sub

    Public Sub New()

        InitializeComponent()

        ' Setting MdiParent makes this form open inside the main form's window, and the main form
        ' is shown so that this form is visible.
        Me.MdiParent = My.Forms.frmMain ' make my.forms.frmMain our parent in vb.net
        My.Forms.frmMain.Show()           'display the main form

    End Sub

    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        Me.Close()
    End Sub
End Class
