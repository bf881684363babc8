Namespace dsRangesTableAdapters

    ''' <summary>
    ''' Consultas das tabelas de dsRanges no banco de trabalho (EvdaVia_Trab.mdb).
    ''' </summary>
    Public MustInherit Class TabelaTrabalhoAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' Each adapter instance gets its own connection. This initializer runs before the
        ''' constructor body, so Connection already exists when the select command is bound to it.
        ''' </summary>
        Public Connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb")
        ''' <summary>
        ''' Adapter is shared by Fill, Fill_Load and Update. Its SelectCommand is fixed at
        ''' construction.
        ''' </summary>
        Protected Adapter As OleDb.OleDbDataAdapter

        Protected Sub New(ByVal pstrSelect As String)
            Adapter = New OleDb.OleDbDataAdapter
            Adapter.SelectCommand = New OleDb.OleDbCommand(pstrSelect, Connection)
        End Sub

        ''' <summary>
        ''' Grava na tabela as linhas alteradas de pTabela.
        ''' </summary>
        Public Function Update(ByVal pTabela As DataTable) As Integer
            ' The builder registers itself with Adapter and generates the insert, update and
            ' delete commands from the select. That requires the selected table to expose a key
            ' column.
            Dim cb As New OleDb.OleDbCommandBuilder(Adapter)
            ' Adapter.Update returns the number of rows written, and it opens and closes the
            ' connection itself.
            Return Adapter.Update(pTabela)
        End Function

        ''' <summary>
        ''' Executa um comando com os parâmetros na ordem dos "?" e devolve as linhas afetadas.
        ''' </summary>
        Protected Function Executa(ByVal pstrSql As String, ByVal ParamArray pValores() As Object) As Integer
            ' OleDb ignores the parameter names, so the values are bound only by position.
            ' pValores must list them in the same order as the "?" marks in pstrSql.
            Dim cmd As New OleDb.OleDbCommand(pstrSql, Connection)
            For Each objValor As Object In pValores
                cmd.Parameters.AddWithValue("?", objValor)
            Next
            ' The connection is held only for this one command. Finally closes it even when
            ' ExecuteNonQuery throws.
            Connection.Open()
            Try
                Return cmd.ExecuteNonQuery()
            Finally
                Connection.Close()
            End Try
        End Function

    End Class

    Public Class RangesGraficoIsolinhasTableAdapter
        Inherits TabelaTrabalhoAdapter

        Public Sub New()
            MyBase.New("SELECT * FROM RangesGraficoIsolinhas ORDER BY Range;")
        End Sub

        Public Function Fill(ByVal pTabela As dsRanges.RangesGraficoIsolinhasDataTable) As Integer
            Return Adapter.Fill(pTabela)
        End Function

        ''' <summary>
        ''' Desabilita as faixas até a faixa pRange.
        ''' </summary>
        Public Function Update_Hab_False(ByVal pRange As Decimal) As Integer
            ' The comparison is inclusive: with ranges 1, 2 and 3 and pRange 2, ranges 1 and 2 are
            ' disabled.
            Return Executa("UPDATE RangesGraficoIsolinhas SET Habilitado = False WHERE Range <= ?;", pRange)
        End Function

        Public Function UpdateQuery(ByVal pRange As Decimal, ByVal pMin As Double, ByVal pMax As Double, ByVal pCor As String, ByVal pHabilitado As Boolean, ByVal pOriginal_Range As Decimal) As Integer
            ' The WHERE uses the original Range, so a row can be given a new Range value. Min and
            ' Max are bracketed so that Jet reads them as columns.
            Return Executa("UPDATE RangesGraficoIsolinhas SET Range = ?, [Min] = ?, [Max] = ?, Cor = ?, Habilitado = ? WHERE Range = ?;", _
                           pRange, pMin, pMax, pCor, pHabilitado, pOriginal_Range)
        End Function

    End Class

    Public Class MarcadorTableAdapter
        Inherits TabelaTrabalhoAdapter

        Public Sub New()
            ' The select has a "?" placeholder, so loading must go through Fill_Load, which
            ' supplies that value.
            MyBase.New("SELECT * FROM Marcador WHERE Habilitado = ? ORDER BY Marcador;")
        End Sub

        ''' <summary>
        ''' Carrega os marcadores habilitados (ou desabilitados).
        ''' </summary>
        Public Function Fill_Load(ByVal pTabela As dsRanges.MarcadorDataTable, ByVal pHabilitado As Boolean) As Integer
            ' Clearing first keeps repeated calls from stacking a second value onto the single
            ' placeholder.
            Adapter.SelectCommand.Parameters.Clear()
            Adapter.SelectCommand.Parameters.AddWithValue("?", pHabilitado)
            Return Adapter.Fill(pTabela)
        End Function

        Public Function UpdateQuery(ByVal pLat_Grau As Integer, ByVal pLat_Min As Integer, ByVal pLat_Seg As Double, ByVal pLat_DM As Double, ByVal pLat_DMS As String, _
                                    ByVal pLong_Grau As Integer, ByVal pLong_Min As Integer, ByVal pLong_Seg As Double, ByVal pLong_DM As Double, ByVal pLong_DMS As String, _
                                    ByVal pTipoMarcador As Integer, ByVal pCor As String, ByVal pTexto As String, ByVal pHabilitado As Boolean, _
                                    ByVal pLat_Dir As String, ByVal pLong_Dir As String, ByVal pOriginal_Marcador As Integer) As Integer
            ' There are 17 values: the 16 SET columns in order, then the original Marcador number
            ' for the WHERE.
            Return Executa("UPDATE Marcador SET Lat_Grau = ?, Lat_Min = ?, Lat_Seg = ?, Lat_DM = ?, Lat_DMS = ?, Long_Grau = ?, Long_Min = ?, Long_Seg = ?, " & _
                           "Long_DM = ?, Long_DMS = ?, TipoMarcador = ?, Cor = ?, Texto = ?, Habilitado = ?, Lat_Dir = ?, Long_Dir = ? WHERE Marcador = ?;", _
                           pLat_Grau, pLat_Min, pLat_Seg, pLat_DM, pLat_DMS, pLong_Grau, pLong_Min, pLong_Seg, pLong_DM, pLong_DMS, _
                           pTipoMarcador, pCor, pTexto, pHabilitado, pLat_Dir, pLong_Dir, pOriginal_Marcador)
        End Function

        Public Function Delete_Marcador(ByVal pOriginal_Marcador As Integer) As Integer
            ' Returns 0 when no row has that Marcador number.
            Return Executa("DELETE FROM Marcador WHERE Marcador = ?;", pOriginal_Marcador)
        End Function

    End Class

End Namespace
