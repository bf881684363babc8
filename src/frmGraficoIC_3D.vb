' Builds and runs a form that shows a 3D mesh surface of IC values read from the Coord_Final table
' of a working Access database, coloured by the user's value ranges. Load configures the only
' chart in the control, adds the surface series, fills it through FillDataCoordFinal, builds the
' range palette and then sets the option controls. Any of those settings that differs from the
' control's current value raises the matching change handler, which writes it onto the series.
' Every handler reaches the series as Charts(0).Series(0), so that series must stay first and must
' be the mesh surface. Mouse moves are hit-tested, and over a surface cell the pointer is mapped
' back to easting, northing and converted latitude/longitude in five labels.
' frmMain.fbytTipoGraficoIC is shared with the main form: Load reads it to choose the view, and
' FormClosed resets it.
Option Strict Off
Option Explicit On
'FOR NEVRON VB.NET ONLY
Imports System.Data.OleDb
Imports GraphicsServer.GSNet.Charting
Imports System.Text
Imports System.Drawing
Imports Nevron.Chart
Imports Nevron.GraphicsCore
Imports Nevron.UI
Imports System.EventArgs
Public Class frmGraficoIC_3D

    ''' <summary>
    ''' On close, the IC 3D and isoline toolbar entries of frmMain are passed to
    ''' sub_AjustaMenuToolBar with the True flag, and the shared chart-type value is reset.
    ''' </summary>
    Private Sub frmGraficoIC_3D_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call frmMain.sub_AjustaMenuToolBar(Nothing, Nothing, Nothing, Nothing, frmMain._tbToolBar_IC_3D, Nothing, True, Nothing)
        Call frmMain.sub_AjustaMenuToolBar(Nothing, Nothing, Nothing, Nothing, frmMain._tbToolBar_Isolinhas, Nothing, True, Nothing)

        ' Load reads this same value: 2 selects the top projection with flat drawing, and any
        ' other value selects the isometric view.
        frmMain.fbytTipoGraficoIC = 0 ' Fechou o gráfico IC
    End Sub
    '28-11-2013: Atualiza Idiomas
    Public Sub Sub_UpdateLanguage_frmIC3D()
        ' Each caption is looked up in GetStrings at a fixed base index plus gintLanguage, so
        ' every text follows the current language offset.
        Me.gbSurfaceFilling.Text = GetStrings(503 + gintLanguage)
        Me.lblFillMode.Text = GetStrings(504 + gintLanguage)
        Me.smoothShadingCheck.Text = GetStrings(505 + gintLanguage)
        Me.gbSurfaceFrame.Text = GetStrings(506 + gintLanguage)
        Me.lblFrameMode.Text = GetStrings(507 + gintLanguage)
        Me.lblFrameColorMode.Text = GetStrings(508 + gintLanguage)
        Me.gbPalette.Text = GetStrings(509 + gintLanguage)
        Me.SmoothPaletteCheck.Text = GetStrings(510 + gintLanguage)
        Me.gbFlatMode.Text = GetStrings(511 + gintLanguage)
        Me.DrawFlatCheck.Text = GetStrings(512 + gintLanguage)
        Me.lblPositionMode.Text = GetStrings(513 + gintLanguage)
        Me.lblCustomValue.Text = GetStrings(514 + gintLanguage)


        'Atualiza o título
        Chartcontrol.Labels.Clear()           'limpa os headers abaixo do gráfico

        ' Load has already added this same header before it calls this method. The Labels.Clear
        ' just above removes that one, so the chart keeps a single title in the current language.
        Dim pHeader As NLabel = Chartcontrol.Labels.AddHeader(GetStrings(429 + gintLanguage))
        pHeader.TextStyle.FontStyle = New NFontStyle("Palatino Linotype", 18, FontStyle.Italic)
        pHeader.TextStyle.FillStyle = New NColorFillStyle(Color.Indigo)
        pHeader.TextStyle.ShadowStyle.Type = ShadowType.GaussianBlur
        pHeader.TextStyle.ShadowStyle.Color = Color.White
        pHeader.TextStyle.ShadowStyle.FadeLength = New NLength(2)
        pHeader.ContentAlignment = ContentAlignment.BottomRight
        ' The header is placed 2 percent of the parent's size in from each edge, using the same
        ' location and styling as in Load.
        pHeader.Location = New NPointL(New NLength(2, NRelativeUnit.ParentPercentage), _
                                       New NLength(2, NRelativeUnit.ParentPercentage))
        pHeader.Cache = True

        ' The first refresh shows the new title. The control is refreshed again after the
        ' value-axis title changes below.
        Chartcontrol.Refresh()
        ' The PrimaryY (value) axis. The easting and northing titles set in Load are not
        ' re-translated here.
        Dim ScaleConfValueAxis As NStandardScaleConfigurator = Chartcontrol.Charts(0).Axis(StandardAxis.PrimaryY).ScaleConfigurator
        ' Only the value-axis title text is translated here, and its font and colour are reapplied
        ' to match Load.
        ScaleConfValueAxis.Title.Text = GetStrings(515 + gintLanguage)
        ScaleConfValueAxis.Title.TextStyle.FontStyle = New NFontStyle("Palatino Linotype", 10, FontStyle.Bold Or FontStyle.Italic)
        ScaleConfValueAxis.Title.TextStyle.FillStyle = New NColorFillStyle(Color.Indigo)
        Chartcontrol.Refresh()

    End Sub
    ' 26-01-2015: Inicio das declarações  para prepraçãod o gráfico
    Private Sub frmGraficoIC_3D_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any exception ends setup at that step and its message is shown. The palette, control
        ' defaults and language update after it are then skipped.
        Try
            ' The control renders with OpenGL, which the 3D surface and the isometric or top
            ' projections are drawn with.
            Chartcontrol.Settings.RenderDevice = RenderDevice.OpenGL
            Dim chart As NChart = Chartcontrol.Charts(0)

            ' only one chart is present in the control 
            chart.Width = 60
            ' The floor is 60 by 60 and the height 25, so the value relief is flattened to under
            ' half of the ground extent.
            chart.Depth = 60
            chart.Height = 25

            ' The series is added first and is the only series, which is why every handler can
            ' fetch it as Series(0).
            Dim surface As NMeshSurfaceSeries = chart.Series.Add(SeriesType.MeshSurface)
            surface.FrameMode = SurfaceFrameMode.Mesh
            ' The hit test shows this name for the DataPoint case, where it reads the name of the
            ' series that owns the point.
            surface.Name = "Espacialização do IC em 3D"
            ' Frame lines are coloured by zone. The frameColorModeCombo index 0 set at the end of
            ' Load matches no case in its handler, so this value stays.
            surface.FrameColorMode = SurfaceFrameColorMode.Zone
            ' 04-02-2016: Insere o título do grafico
            Dim pHeader As NLabel = Chartcontrol.Labels.AddHeader(GetStrings(429 + gintLanguage))
            pHeader.TextStyle.FontStyle = New NFontStyle("Palatino Linotype", 18, FontStyle.Italic)
            pHeader.TextStyle.FillStyle = New NColorFillStyle(Color.Indigo)
            pHeader.TextStyle.ShadowStyle.Type = ShadowType.GaussianBlur
            pHeader.TextStyle.ShadowStyle.Color = Color.White
            pHeader.TextStyle.ShadowStyle.FadeLength = New NLength(2)
            pHeader.ContentAlignment = ContentAlignment.BottomRight
            pHeader.Location = New NPointL(New NLength(2, NRelativeUnit.ParentPercentage), _
                                           New NLength(2, NRelativeUnit.ParentPercentage))
            pHeader.Cache = True

            ' Configure the X and Z axis to display grid lines between Ticks, offering more readability
            Dim ordinalScaleConfigurator As NOrdinalScaleConfigurator = chart.Axis(StandardAxis.PrimaryX).ScaleConfigurator
            ' The X axis draws major grid lines on the floor and back walls. The Depth axis below
            ' draws them on the floor and left walls, so each ground direction is gridded on two
            ' walls.
            ordinalScaleConfigurator.MajorGridStyle.SetShowAtWall(ChartWallType.Floor, True)
            ordinalScaleConfigurator.MajorGridStyle.SetShowAtWall(ChartWallType.Back, True)
            ' With this off, data points sit on the ticks rather than between them, so grid lines
            ' pass through the mesh nodes.
            ordinalScaleConfigurator.DisplayDataPointsBetweenTicks = False
            ' The same variable is reused for the Depth axis, and the three settings below apply
            ' to that axis only.
            ordinalScaleConfigurator = chart.Axis(StandardAxis.Depth).ScaleConfigurator
            ordinalScaleConfigurator.MajorGridStyle.SetShowAtWall(ChartWallType.Floor, True)
            ordinalScaleConfigurator.MajorGridStyle.SetShowAtWall(ChartWallType.Left, True)
            ordinalScaleConfigurator.DisplayDataPointsBetweenTicks = False

            ' The palette is left unlinked from the axis scale so that the colour bands come only
            ' from the user ranges added below.
            surface.SyncPaletteWithAxisScale = False
            ' Values are shown with two decimals, so 3.14159 appears as 3.14.
            surface.ValueFormatter.FormatSpecifier = "0.00"

            Dim strTitleEixoX As String = String.Empty
            Dim strTitleEixoY As String = String.Empty

            ' PrimaryY is the vertical value axis. Easting lies along PrimaryX and northing along
            ' Depth, which is the axis layout the mouse-hit code relies on.
            Dim ScaleConfDataPos As NStandardScaleConfigurator = chart.Axis(StandardAxis.PrimaryY).ScaleConfigurator
            ScaleConfDataPos.Title.Text = GetStrings(515 + gintLanguage)
            ScaleConfDataPos.Title.TextStyle.FontStyle = New NFontStyle("Palatino Linotype", 10, FontStyle.Bold Or FontStyle.Italic)
            ScaleConfDataPos.Title.TextStyle.FillStyle = New NColorFillStyle(Color.Indigo)

            Dim ScaleConfXAxis As NStandardScaleConfigurator = chart.Axis(StandardAxis.PrimaryX).ScaleConfigurator
            ' Both ground-axis titles append the text returned by FunStrGetUTMZone, so each title
            ' shows the zone.
            strTitleEixoX = "UTM_Easting (m) UTM Zone: " & FunStrGetUTMZone()
            strTitleEixoY = "UTM_Northing (m) UTM Zone: " & FunStrGetUTMZone()


            ScaleConfXAxis.Title.Text = strTitleEixoX
            ScaleConfXAxis.Title.TextStyle.FontStyle = New NFontStyle("Palatino Linotype", 10, FontStyle.Bold Or FontStyle.Italic)
            ScaleConfXAxis.Title.TextStyle.FillStyle = New NColorFillStyle(Color.Indigo)

            ' Although the variable names it the Y axis, this is the Depth axis, which carries
            ' northing on the floor plane.
            Dim ScaleConfYAxis As NStandardScaleConfigurator = chart.Axis(StandardAxis.Depth).ScaleConfigurator
            ScaleConfYAxis.Title.Text = strTitleEixoY
            ScaleConfYAxis.Title.TextStyle.FontStyle = New NFontStyle("Palatino Linotype", 10, FontStyle.Bold Or FontStyle.Italic)
            ScaleConfYAxis.Title.TextStyle.FillStyle = New NColorFillStyle(Color.Indigo)

            ' The grid is filled before the palette is built. The palette only sets colours, so
            ' the order of these two steps does not change the data.
            FillDataCoordFinal(surface)

            ' The legend items will show the range which each color covers
            surface.Legend.Mode = SeriesLegendMode.SeriesLogic
            ' Each legend entry shows the start and end value of one palette zone.
            surface.Legend.Format = "<zone_begin> - <zone_end>"

            ' With the automatic palette off and the palette cleared, only the stops added below
            ' colour the surface.
            surface.AutomaticPalette = False
            surface.Palette.Clear()
            ' Each defined range adds two stops, its Min and its Max, in the same colour, so every
            ' band is one flat colour. For example, 2 ranges add Range1Min and Range1Max in
            ' CorFundoRange1, then Range2Min and Range2Max in CorFundoRange2. A count of 0, or any
            ' count above 4, matches no filled case and leaves the palette empty.
            Select Case gStructPreferencia.TotalDeRangesDefinidos
                Case 0
                Case 1
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range1Max, gStrucGraficoIsolinhas.CorFundoRange1)
                Case 2
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range1Max, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Min, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Max, gStrucGraficoIsolinhas.CorFundoRange2)
                Case 3
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range1Max, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Min, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Max, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range3Min, gStrucGraficoIsolinhas.CorFundoRange3)
                    surface.Palette.Add(gStrucUserRangesIC.Range3Max, gStrucGraficoIsolinhas.CorFundoRange3)
                Case 4
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range1Max, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Min, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Max, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range3Min, gStrucGraficoIsolinhas.CorFundoRange3)
                    surface.Palette.Add(gStrucUserRangesIC.Range3Max, gStrucGraficoIsolinhas.CorFundoRange3)
                    surface.Palette.Add(gStrucUserRangesIC.Range4Min, gStrucGraficoIsolinhas.CorFundoRange4)
                    surface.Palette.Add(gStrucUserRangesIC.Range4Max, gStrucGraficoIsolinhas.CorFundoRange4)
            End Select

            ' These two settings match the defaults applied below: smoothShadingCheck checked, and
            ' fillModeCombo index 2, which its handler maps to Zone.
            surface.ShadingMode = ShadingMode.Smooth
            surface.FillMode = SurfaceFillMode.Zone

            ' The value 2 from the main form asks for the flat top-down view. Checking
            ' DrawFlatCheck raises its handler when the check state changes, and that handler sets
            ' DrawFlat and enables the position controls.
            If frmMain.fbytTipoGraficoIC = 2 Then

                chart.Projection.SetPredefinedProjection(PredefinedProjection.Top)


                Me.DrawFlatCheck.Checked = True

            Else                                                    'padrão

                ' Modify the view projection of the chart
                chart.Projection.SetPredefinedProjection(PredefinedProjection.Isometric1)
                ' The handler runs only if the check state actually changes. When the box is
                ' already unchecked, the position controls keep whatever enabled state they
                ' already had.
                Me.DrawFlatCheck.Checked = False

            End If


            ' Index 2 is Zone in fillModeCombo's handler, and it also enables smoothShadingCheck.
            Me.fillModeCombo.SelectedIndex = 2
            Me.smoothShadingCheck.Checked = True


            ' frameModeCombo's handler casts the index directly to SurfaceFrameMode, so index 0
            ' replaces the Mesh mode set at creation with whichever enum member has value 0.
            Me.frameModeCombo.SelectedIndex = 0
            ' Index 0 matches no case in frameColorModeCombo's handler, so FrameColorMode remains
            ' the Zone value set when the series was created.
            Me.frameColorModeCombo.SelectedIndex = 0


            ' Unchecked is the two-stops-per-range palette, which is the same palette built above.
            ' The handler would rebuild it identically only if the state changed.
            Me.SmoothPaletteCheck.Checked = False

            ' positionModeCombo's handler casts the index directly to SurfacePositionMode.
            Me.positionModeCombo.SelectedIndex = 0
            ' Setting Value in code does not raise the Scroll event, so PositionValue on the
            ' series is set only when the user scrolls.
            Me.CustomValueScroll.Value = 20
            '04-07-2017: Desabilita opção de fechar o grafico destes menus
            NChartCommandBarsManager1.Toolbars("Standard").Commands(5).Properties.Visible = False

            '28-11-2013: Atualiza Idiomas
            Call Sub_UpdateLanguage_frmIC3D()

        Catch ex As Exception
            ' Every step after the failing one is skipped, including the control defaults and the
            ' language update.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the mesh surface from the Coord_Final rows with Original = 0 in EvdaVia_Trab.mdb,
    ''' found in the application folder. Any failure opening or reading the database is shown in a
    ''' message and leaves the surface as filled so far.
    ''' </summary>
    Private Sub FillDataCoordFinal(ByRef surface As NMeshSurfaceSeries)
        ' The connection and command are created outside the Try so that the Finally block can
        ' always close and dispose them.
        Dim Cn As OleDbConnection = New OleDbConnection()
        Dim Cmd As OleDbCommand = New OleDbCommand()
        ' The reader starts as Nothing so that Finally closes it only if ExecuteReader succeeded.
        Dim Dr As OleDbDataReader = Nothing
        Try
            '11-02-2017: Verifica se tem polígono selecionado e preenhce o Z com -2 para ficar brando
            Dim strPath As String = My.Application.Info.DirectoryPath & "\" & "EvdaVia_Trab.mdb"

            ' The database is opened through the Jet 4.0 OLE DB provider from the application's
            ' own folder.
            Cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & strPath & ""
            Cmd.Connection = Cn
            Cn.Open()

            ' Rows are placed by their PosX and PosY values, not by their position in the result,
            ' so this ordering only sets the order of the SetValue calls.
            Cmd.CommandText = "SELECT * FROM Coord_Final Where Original = 0 ORDER BY Longitude_Num ASC, Latitude_Num ASC;"
            Dr = Cmd.ExecuteReader
            ' The grid is sized from the global division counts before any value is set. Any
            ' exception from SetValue below, such as one from a position outside this grid, is
            ' caught per row and leaves that cell unchanged.
            surface.Data.SetGridSize(gintQtdeDivX, gintQtdeDivY)
            Dim i As Integer
            Dim iPol As Short
            i = 0
            Do While Dr.Read
                ' With Option Strict Off, the field values convert to Single implicitly. A null in
                ' UTM_Easting, UTM_Northing, PosX or PosY throws and ends the whole read in the
                ' outer Catch.
                Dim dRegUTM_Easting, dRegUTM_Northing As Single
                Dim dRegPosX, dRegPosY As Single
                Dim intPosX As Integer
                Dim intPosY As Integer

                dRegUTM_Easting = 0
                dRegUTM_Northing = 0
                dRegPosX = 0
                dRegPosY = 0
                intPosX = 0
                intPosY = 0

                dRegUTM_Easting = Dr("UTM_Easting")
                dRegUTM_Northing = Dr("UTM_Northing")
                dRegPosX = Dr("PosX")
                dRegPosY = Dr("PosY")
                intPosX = 0
                intPosY = 0


                ' With a polygon defined, each row is tested against it. Cells inside keep their
                ' IC value, and cells outside get -2.
                If gStrDefPolingono IsNot Nothing Then
                    Dim CoordPolig() As CoordPoligono
                    ''18-03-2017 : Fazer a verificação se CoordUTM ou DMS
                    If gStructPreferencia.TipoCoordenadas = 1 Then      'DMS
                        ' With the degrees preference, the polygon's UTM vertices are copied into
                        ' XCoord/YCoord. With UTM its vertices are UTM already and used as they are.
                        ReDim CoordPolig(0 To gStrDefPolingono.Length - 1)
                        ' Each row copies the polygon's UTM vertices into XCoord/YCoord, so that
                        ' the test below always compares UTM points with UTM vertices.
                        For iPol = 0 To gStrDefPolingono.Length - 1
                            CoordPolig(iPol).YCoord = gStrDefPolingono(iPol).YCoordUTM
                            CoordPolig(iPol).XCoord = gStrDefPolingono(iPol).XCoordUTM
                        Next
                    Else                                               'UTM
                        ' Here the array reference is shared rather than copied, and the test
                        ' below only reads it.
                        CoordPolig = gStrDefPolingono
                    End If

                    'CORREÇÃO DE REVISÃO - NO mapa FICA INVERTIDO O X e Y
                    If Geometry.PointInPolygon_Coord(CoordPolig, dRegUTM_Easting, dRegUTM_Northing) Then
                        Debug.Print("Esta dentro do polígono")
                        Try
                            ' PosX and PosY pick the grid cell, IC becomes the cell's height, and
                            ' the row's easting and northing become its mesh coordinates.
                            surface.Data.SetValue(CInt(Dr("PosX")), CInt(Dr("PosY")), Dr("IC"), Dr("UTM_Easting"), Dr("UTM_Northing"))
                        Catch ex As Exception
                            Dim strErro As String = ""
                        End Try
                    Else
                        Debug.Print("Não esta dentro do polígono")
                        Try
                            ' Cells outside the polygon get the height -2 instead of their IC.
                            ' Which colour that value receives depends on the palette ranges.
                            surface.Data.SetValue(CInt(Dr("PosX")), CInt(Dr("PosY")), -2, Dr("UTM_Easting"), Dr("UTM_Northing"))
                        Catch ex As Exception
                            Dim strErro As String = ""
                        End Try
                    End If

                Else                                'Não tem polígono criado, preenche normalmente
                    Try
                        surface.Data.SetValue(CInt(Dr("PosX")), CInt(Dr("PosY")), Dr("IC"), Dr("UTM_Easting"), Dr("UTM_Northing"))
                    Catch ex As Exception
                        Dim strErro As String = ""
                    End Try
                End If
                ' The counter only feeds the debug output and does not limit the loop.
                i = i + 1

                Debug.Print(i)
            Loop   'para cada registro

            Cmd.Dispose()
            Cn.Close()
            Cn.Dispose()

        Catch ex As Exception
            ' A failure while opening the database or reading rows stops the fill there, and every
            ' cell already set stays on the surface.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            If Dr IsNot Nothing Then Dr.Close()
            Cmd.Dispose()
            Cn.Close()
            Cn.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Indexes 0 to 2 follow the fillModeCombo items None, Uniform and Zone. Smooth shading is
    ''' only offered while some fill is drawn.
    ''' </summary>
    Private Sub fillModeCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fillModeCombo.SelectedIndexChanged
        'Extrai do Chartcontrol o Chart e Series desejado para mudar as suas propriedades
        On Error GoTo CaptVB_ErrMessage
        ' Any runtime error jumps to the label. Only error 13 (type mismatch) shows a message, and
        ' every other error ends the handler silently.
        Dim chart As NChart = Chartcontrol.Charts(0)

        ' Option Strict Off converts the series implicitly. If Series(0) is not a mesh surface,
        ' the conversion fails with error 13, which is the case the message below reports.
        Dim surface As NMeshSurfaceSeries = chart.Series(0)
        Select Case Me.fillModeCombo.SelectedIndex
            Case 0
                surface.FillMode = SurfaceFillMode.None
                ' With no fill, the shading choice has nothing to act on, so its check box is
                ' disabled.
                Me.smoothShadingCheck.Enabled = False
            Case 1
                surface.FillMode = SurfaceFillMode.Uniform
                Me.smoothShadingCheck.Enabled = True
            Case 2
                surface.FillMode = SurfaceFillMode.Zone
                Me.smoothShadingCheck.Enabled = True
        End Select

        Chartcontrol.Refresh()
        Exit Sub
CaptVB_ErrMessage:
        '=======================================================================================
        ' 06-02-2017: Tratamento para casos de problemas de gráfico por falta de coordenadas 
        If Err.Number = 13 Then
            MsgBox("O gráfico Espacialização do IC 3D não pode ser visualizado com o tipo de gráfico escolhido. Favor sair do gráfico atual e gerá-lo novamente.", MsgBoxStyle.Exclamation)
        End If

        '=======================================================================================
    End Sub

    ''' <summary>
    ''' Checked gives smooth shading and unchecked gives flat shading. Load checks it by default.
    ''' </summary>
    Private Sub smoothShadingCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smoothShadingCheck.CheckedChanged
        'Extrai do Chartcontrol o Chart e Series desejado para mudar as suas propriedades
        On Error GoTo CaptVB_ErrMessage
        Dim chart As NChart = Chartcontrol.Charts(0)
        Dim surface As NMeshSurfaceSeries = chart.Series(0)
        ' The shading mode changes on the series right away, and the refresh below redraws it.
        If Me.smoothShadingCheck.Checked Then
            surface.ShadingMode = ShadingMode.Smooth
        Else
            surface.ShadingMode = ShadingMode.Flat
        End If

        Chartcontrol.Refresh()
        Exit Sub
CaptVB_ErrMessage:
        '=======================================================================================
        ' 06-02-2017: Tratamento para casos de problemas de gráfico por falta de coordenadas 
        If Err.Number = 13 Then
            ' As in every handler in this form, other error numbers end the handler with no
            ' message.
            MsgBox("O gráfico Espacialização do IC 3D não pode ser visualizado com o tipo de gráfico escolhido. Favor sair do gráfico atual e gerá-lo novamente.", MsgBoxStyle.Exclamation)
        End If

        '=======================================================================================
    End Sub

    ''' <summary>
    ''' The combo's item order must match the numeric order of SurfaceFrameMode, because the index
    ''' is cast straight to the enum.
    ''' </summary>
    Private Sub frameModeCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frameModeCombo.SelectedIndexChanged
        On Error GoTo CaptVB_ErrMessage
        'Extrai do Chartcontrol o Chart e Series desejado para mudar as suas propriedades
        Dim chart As NChart = Chartcontrol.Charts(0)
        Dim surface As NMeshSurfaceSeries = chart.Series(0)
        surface.FrameMode = CType(Me.frameModeCombo.SelectedIndex, SurfaceFrameMode)

        Chartcontrol.Refresh()

        ' Frame colouring only applies when a frame is drawn, so the colour combo is disabled for
        ' None.
        Me.frameColorModeCombo.Enabled = (surface.FrameMode <> SurfaceFrameMode.None)

        Exit Sub
CaptVB_ErrMessage:
        '=======================================================================================
        ' 06-02-2017: Tratamento para casos de problemas de gráfico por falta de coordenadas 
        If Err.Number = 13 Then
            MsgBox("O gráfico Espacialização do IC 3D não pode ser visualizado com o tipo de gráfico escolhido. Favor sair do gráfico atual e gerá-lo novamente.", MsgBoxStyle.Exclamation)
        End If

        '=======================================================================================
    End Sub

    ''' <summary>
    ''' Only indexes 1 and 2 change the frame colour: 1 ("Uniform") sets Uniform and 2 ("Zone") sets
    ''' Zone. Any other index, such as 0 ("None"), matches no case, so FrameColorMode stays as it was.
    ''' </summary>
    Private Sub frameColorModeCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frameColorModeCombo.SelectedIndexChanged
        'Extrai do Chartcontrol o Chart e Series desejado para mudar as suas propriedades
        On Error GoTo CaptVB_ErrMessage
        ' Any other index leaves FrameColorMode unchanged, which is why Load's index 0 keeps the
        ' Zone colouring.
        Dim chart As NChart = Chartcontrol.Charts(0)

        Dim surface As NMeshSurfaceSeries = chart.Series(0)
        Select Case Me.frameColorModeCombo.SelectedIndex
            Case 1
                surface.FrameColorMode = SurfaceFrameColorMode.Uniform
            Case 2
                surface.FrameColorMode = SurfaceFrameColorMode.Zone
        End Select

        Chartcontrol.Refresh()
        Exit Sub
CaptVB_ErrMessage:
        '=======================================================================================
        ' 06-02-2017: Tratamento para casos de problemas de gráfico por falta de coordenadas 
        If Err.Number = 13 Then
            MsgBox("O gráfico Espacialização do IC 3D não pode ser visualizado com o tipo de gráfico escolhido. Favor sair do gráfico atual e gerá-lo novamente.", MsgBoxStyle.Exclamation)
        End If

        '=======================================================================================
    End Sub

    ''' <summary>
    ''' Switches between a blended palette and the flat banded palette built in Load. Both are
    ''' rebuilt from the current user ranges.
    ''' </summary>
    Private Sub SmoothPaletteCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmoothPaletteCheck.CheckedChanged
        'Extrai do Chartcontrol o Chart e Series desejado para mudar as suas propriedades
        On Error GoTo CaptVB_ErrMessage
        Dim chart As NChart = Chartcontrol.Charts(0)

        Dim surface As NMeshSurfaceSeries = chart.Series(0)
        ' The smooth palette adds one stop per range: the Min of every range except the last, then
        ' the Max of the last. For example, with 3 ranges the stops are Range1Min in colour 1,
        ' Range2Min in colour 2 and Range3Max in colour 3, and colours blend between them.
        If Me.SmoothPaletteCheck.Checked Then
            ' SmoothPalette is turned off while the stops are rebuilt and back on only after all
            ' of them are in.
            surface.SmoothPalette = False                'como estava o padrão
            surface.Palette.Clear()
            Select Case gStructPreferencia.TotalDeRangesDefinidos
                Case 0
                Case 1
                    ' With a single range, the only stop is Range1Min.
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                Case 2
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Max, gStrucGraficoIsolinhas.CorFundoRange2)
                Case 3
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Min, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range3Max, gStrucGraficoIsolinhas.CorFundoRange3)
                Case 4
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Min, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range3Min, gStrucGraficoIsolinhas.CorFundoRange3)
                    surface.Palette.Add(gStrucUserRangesIC.Range4Max, gStrucGraficoIsolinhas.CorFundoRange4)
            End Select

            surface.SmoothPalette = True
            ' With blended colours, the legend shows each stop's value rather than a begin-end
            ' span.
            surface.Legend.Format = "<zone_value>"
        Else
            ' Demonstrate the standard ranges palette feature
            surface.SmoothPalette = False
            surface.AutomaticPalette = False
            surface.Palette.Clear()
            Select Case gStructPreferencia.TotalDeRangesDefinidos
                Case 0
                Case 1
                    ' Each range again adds its Min and Max stops in one colour, so bands stay
                    ' flat. A count of 0, or any count above 4, leaves the palette empty.
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range1Max, gStrucGraficoIsolinhas.CorFundoRange1)
                Case 2
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range1Max, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Min, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Max, gStrucGraficoIsolinhas.CorFundoRange2)
                Case 3
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range1Max, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Min, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Max, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range3Min, gStrucGraficoIsolinhas.CorFundoRange3)
                    surface.Palette.Add(gStrucUserRangesIC.Range3Max, gStrucGraficoIsolinhas.CorFundoRange3)
                Case 4
                    surface.Palette.Add(gStrucUserRangesIC.Range1Min, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range1Max, gStrucGraficoIsolinhas.CorFundoRange1)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Min, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range2Max, gStrucGraficoIsolinhas.CorFundoRange2)
                    surface.Palette.Add(gStrucUserRangesIC.Range3Min, gStrucGraficoIsolinhas.CorFundoRange3)
                    surface.Palette.Add(gStrucUserRangesIC.Range3Max, gStrucGraficoIsolinhas.CorFundoRange3)
                    surface.Palette.Add(gStrucUserRangesIC.Range4Min, gStrucGraficoIsolinhas.CorFundoRange4)
                    surface.Palette.Add(gStrucUserRangesIC.Range4Max, gStrucGraficoIsolinhas.CorFundoRange4)

            End Select


            ' The legend items will show the range which each color covers
            surface.Legend.Format = "<zone_begin> - <zone_end>"
        End If


        Chartcontrol.Refresh()
        Exit Sub
CaptVB_ErrMessage:
        '=======================================================================================
        ' 06-02-2017: Tratamento para casos de problemas de gráfico por falta de coordenadas 
        If Err.Number = 13 Then
            MsgBox("O gráfico Espacialização do IC 3D não pode ser visualizado com o tipo de gráfico escolhido. Favor sair do gráfico atual e gerá-lo novamente.", MsgBoxStyle.Exclamation)
        End If

        '=======================================================================================
    End Sub

    ''' <summary>
    ''' Only user scrolling reaches here, because setting Value in code does not raise Scroll.
    ''' </summary>
    Private Sub CustomValueScroll_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CustomValueScroll.Scroll
        'Extrai do Chartcontrol o Chart e Series desejado para mudar as suas propriedades
        On Error GoTo CaptVB_ErrMessage
        Dim chart As NChart = Chartcontrol.Charts(0)

        Dim surface As NMeshSurfaceSeries = chart.Series(0)
        ' The scroll value is copied unchanged into PositionValue. Load sets the bar to 20, but
        ' that value reaches the series only after the first scroll.
        surface.PositionValue = Me.CustomValueScroll.Value

        Chartcontrol.Refresh()
        Exit Sub
CaptVB_ErrMessage:
        '=======================================================================================
        ' 06-02-2017: Tratamento para casos de problemas de gráfico por falta de coordenadas 
        If Err.Number = 13 Then
            MsgBox("O gráfico Espacialização do IC 3D não pode ser visualizado com o tipo de gráfico escolhido. Favor sair do gráfico atual e gerá-lo novamente.", MsgBoxStyle.Exclamation)
        End If

        '=======================================================================================
    End Sub

    ''' <summary>
    ''' Flat drawing is on when Load receives chart type 2 and off otherwise, and the user can
    ''' change it afterwards.
    ''' </summary>
    Private Sub DrawFlatCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawFlatCheck.CheckedChanged
        'Extrai do Chartcontrol o Chart e Series desejado para mudar as suas propriedades
        On Error GoTo CaptVB_ErrMessage
        Dim chart As NChart = Chartcontrol.Charts(0)

        Dim surface As NMeshSurfaceSeries = chart.Series(0)
        ' DrawFlat follows the check box directly.
        surface.DrawFlat = Me.DrawFlatCheck.Checked

        Chartcontrol.Refresh()
        ' The position mode and custom value only apply to flat drawing, so both controls are
        ' enabled exactly when it is on.
        Me.positionModeCombo.Enabled = Me.DrawFlatCheck.Checked
        Me.CustomValueScroll.Enabled = Me.DrawFlatCheck.Checked
        Exit Sub
CaptVB_ErrMessage:
        '=======================================================================================
        ' 06-02-2017: Tratamento para casos de problemas de gráfico por falta de coordenadas 
        If Err.Number = 13 Then
            MsgBox("O gráfico Espacialização do IC 3D não pode ser visualizado com o tipo de gráfico escolhido. Favor sair do gráfico atual e gerá-lo novamente.", MsgBoxStyle.Exclamation)
        End If

        '=======================================================================================
    End Sub

    ''' <summary>
    ''' The index is cast straight to SurfacePositionMode, so the combo's item order must match the
    ''' enum's numeric order.
    ''' </summary>
    Private Sub positionModeCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles positionModeCombo.SelectedIndexChanged
        'Extrai do Chartcontrol o Chart e Series desejado para mudar as suas propriedades
        On Error GoTo CaptVB_ErrMessage
        Dim chart As NChart = Chartcontrol.Charts(0)

        Dim surface As NMeshSurfaceSeries = chart.Series(0)
        ' If the index is not a member of the enum, the cast still yields that number and the
        ' assignment is left to the series.
        surface.PositionMode = CType(Me.positionModeCombo.SelectedIndex, SurfacePositionMode)

        Chartcontrol.Refresh()
        Exit Sub
CaptVB_ErrMessage:
        '=======================================================================================
        ' 06-02-2017: Tratamento para casos de problemas de gráfico por falta de coordenadas 
        If Err.Number = 13 Then
            MsgBox("O gráfico Espacialização do IC 3D não pode ser visualizado com o tipo de gráfico escolhido. Favor sair do gráfico atual e gerá-lo novamente.", MsgBoxStyle.Exclamation)
        End If
        '=========================================================================================
    End Sub

    ''' <summary>
    ''' Creates the form as an MDI child of frmMain's default instance and wires the chart's
    ''' MouseMove event in code.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' The main form is shown here so that the MDI parent is visible before this child is.
        Me.MdiParent = frmMain
        frmMain.Show()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler Chartcontrol.MouseMove, AddressOf Me.OnChartMouseMove


    End Sub
    Private Sub ChartControl_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChartControl_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChartControl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub ChartControl_Move(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Shows the default instance of frmTotalAreasRanges.
    ''' </summary>
    Private Sub cmdCalcArea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCalcArea.Click
        frmTotalAreasRanges.Show()
    End Sub

    Private Sub Chartcontrol_MouseCaptureChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Chartcontrol_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If sender.ToString = "GraphicsServer.GSNet.Charting.Grid" Then

        End If
        If True Then

        End If
    End Sub
    Sub OnChartMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' Passes the event's name along with the mouse data to the shared processing routine.
        Me.ProcessMouseEvent("MouseMove", sender, e)
    End Sub 'OnChartMouseMove

    ''' <summary>
    ''' Hit-tests the chart at the pointer's pixel position and hands the result and the mouse data
    ''' to FillParamsList, which updates the coordinate labels.
    ''' </summary>
    Protected Sub ProcessMouseEvent(ByVal mouseEvent As String, ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        'Print Mouse coordinates and clicks
        Dim sb As StringBuilder = New StringBuilder
        sb.AppendFormat("{0}, ", e.X)
        sb.AppendFormat("{0}", e.Y)
        sb.Remove(0, sb.Length)
        sb.AppendFormat("{0}", e.Clicks)

        ' Get the hit test result and fill the params list
        FillParamsList(Chartcontrol.HitTest(e.X, e.Y), e)
    End Sub 'ProcessMouseEvent

    ''' <summary>
    ''' Chooses a description for the element under the pointer. Only the None, ControlBackground
    ''' and SurfaceDataPoint cases touch the five coordinate labels; over any other element they
    ''' keep their last values.
    ''' </summary>
    Sub FillParamsList(ByVal hitTestResult As NHitTestResult, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim nn As Int32 = System.Convert.ToInt32(hitTestResult.ChartElement)
        Dim chartElementName As String = ""
        Dim chartElementString As String = hitTestResult.ChartElement.ToString
        ' Over empty space or the control background, the coordinate labels are cleared.
        Select Case hitTestResult.ChartElement
            Case ChartElement.None
                chartElementName = "Nothing"
                '23-02-2014: Desalibita coordendas quando tituo o mouse 
                lblLat.Text = ""
                lblLong.Text = ""
                lblEast.Text = ""
                lblNorth.Text = ""
                lblZone.Text = ""

            Case ChartElement.ControlBackground
                chartElementName = "Control background"
                '23-02-2014: Desalibita coordendas quando tituo o mouse 
                lblLat.Text = ""
                lblLong.Text = ""
                lblEast.Text = ""
                lblNorth.Text = ""
                lblZone.Text = ""

            Case ChartElement.DataPoint
                chartElementName = ("Data point [" _
                            & (hitTestResult.DataPointIndex.ToString & ("] from series [" _
                            & (CType(hitTestResult.Object.ParentNode, NSeriesBase).Name & "]"))))

            ' Over a surface cell, the pixel position is mapped back to axis values, and the
            ' sample's UTM zone is read from the database to convert the point to
            ' latitude/longitude.
            Case ChartElement.SurfaceDataPoint
                chartElementName = ("Surface data point [" + hitTestResult.SurfaceDataPointX.ToString + ", " _
                            + hitTestResult.SurfaceDataPointZ.ToString + "]")
                '23-02-2014: insere coordendas quando tituo o mouse 
                Dim location As NPointF = New NPointF(CType(e.X, Single), CType(e.Y, Single))
                ' Create the vector  
                Dim point3D As NVector3DD = New NVector3DD()
                ' Create axes objects to obtain data values
                Dim xAxis As NAxis = Chartcontrol.Charts(0).Axis(StandardAxis.PrimaryX)
                Dim yAxis As NAxis = Chartcontrol.Charts(0).Axis(StandardAxis.PrimaryY)
                Dim zAxis As NAxis = Chartcontrol.Charts(0).Axis(StandardAxis.Depth)

                ' Transform the point
                Dim vstran = New NViewToScale3DTransformation(Chartcontrol.View.Context, Chartcontrol.Charts(0), Fix(StandardAxis.PrimaryX), Fix(StandardAxis.Depth), Fix(StandardAxis.PrimaryY), 0)

                ' Each coordinate is clamped into its axis's visible range, so a pointer past the
                ' mesh edge reports the edge value. The Z result goes through the PrimaryY value
                ' axis, and the Y result through the Depth axis.
                If vstran.Transform(location, point3D) Then
                    point3D.X = xAxis.Scale.ViewRange.GetValueInRange(point3D.X)
                    point3D.Z = yAxis.Scale.ViewRange.GetValueInRange(point3D.Z)
                    point3D.Y = zAxis.Scale.ViewRange.GetValueInRange(point3D.Y)
                End If

                Dim strLongitude As String = ""
                Dim strLatitude As String = ""
                Dim strSql As String = String.Empty
                Dim ip_Ponto As Integer
                Dim iZone, iPos As Short
                Dim sZone As String
                Dim sz1 As String

                ' The sample index comes from the point selected in frmGraficoAquisicao. An empty
                ' selection converts to 0.
                ip_Ponto = CInt(frmGraficoAquisicao.cmbNumPonto.SelectedItem)
                iZone = 0
                Dim dbsPreferencia As DAO.Recordset

                sZone = ""
                sz1 = ""

                strSql = "Select * From Amostragens Where Index_Amostra = " & ip_Ponto & ";"
                ' The zone is read from the Amostragens row of that sample through the DAO work
                ' database gdbTrab.
                dbsPreferencia = gdbTrab.OpenRecordset(strSql, DAO.RecordsetTypeEnum.dbOpenDynaset)

                ' When no row matches, iZone stays 0 and the zone label is cleared to an empty
                ' string.
                If Not dbsPreferencia.EOF Then


                    sZone = dbsPreferencia.Fields("UTM_Zone").Value

                    ' Only the leading digits are kept as the zone number. "23K" gives "23" and
                    ' iZone 23, while "K23" stops at once and Val("") gives 0.
                    For iPos = 1 To sZone.Length
                        Dim sCar As String = Mid(sZone, iPos, 1)
                        If IsNumeric(sCar) Then
                            sz1 = sz1 & sCar
                        Else
                            Exit For
                        End If
                    Next
                    iZone = Val(sz1)
                End If
                dbsPreferencia.Close()


                ' Northing is passed first and easting second. The extra parentheses pass copies,
                ' so the conversion cannot change point3D.
                ConverterUTMtoDMS((point3D.Y), (point3D.X), iZone, strLatitude, strLongitude)
                lblLat.Text = strLatitude
                lblLong.Text = strLongitude
                ' Easting and northing are rounded to two decimals and converted to text
                ' implicitly, so 712345.678 shows as 712345.68.
                lblEast.Text = Math.Round((point3D.X), 2)
                lblNorth.Text = Math.Round((point3D.Y), 2)
                ' The zone label shows the full stored zone text, letter included, not the number
                ' used for the conversion.
                lblZone.Text = sZone


            Case ChartElement.Axis
                Dim str11 As String() = [Enum].GetNames(GetType(StandardAxis))
                ' The axis name is taken from the StandardAxis names at the hit object's index.
                chartElementName = ("Axis [" + str11(hitTestResult.ObjectIndex) + "]")
            Case ChartElement.Wall
                ' The wall name is taken from the ChartWallType names at the hit object's index.
                Dim xn As String() = [Enum].GetNames(GetType(ChartWallType))
                chartElementName = ("Wall [" _
                            + (xn(hitTestResult.ObjectIndex) + "]"))
            Case ChartElement.Legend
                chartElementName = "Legend"
            Case ChartElement.LegendDataItem
                chartElementName = ("Legend data item [" + hitTestResult.ObjectIndex.ToString + "]")
            Case ChartElement.LegendHeader
                chartElementName = "Legend header"
            Case ChartElement.LegendFooter
                chartElementName = "Legend footer"
            Case ChartElement.AxisStripe
                chartElementName = "Axis stripe"
            Case ChartElement.Label
                chartElementName = "Label"
            Case ChartElement.Watermark
                chartElementName = "Watermark"
            Case ChartElement.Annotation
                chartElementName = "Annotation"
            Case ChartElement.RectangularCallout
                chartElementName = "RectangularCallout"
            Case ChartElement.RoundedRectangularCallout
                chartElementName = "RoundedRectangularCallout"
            Case ChartElement.CutEdgeRectangularCallout
                chartElementName = "CutEdgeRectangularCallout"
            Case ChartElement.OvalCallout
                chartElementName = "OvalCallout"
            Case ChartElement.ArrowAnnotation
                chartElementName = "ArrowAnnotation"
            Case ChartElement.Grid
                chartElementName = "Grid"
            ' Any element type not listed above fails an assertion in debug builds and leaves the
            ' name empty.
            Case Else
                System.Diagnostics.Debug.Assert(False)
        End Select

        Dim sb As New StringBuilder


        sb.AppendFormat("{0}", chartElementName)


    End Sub 'FillParams
End Class
