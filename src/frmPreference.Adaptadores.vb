' Builds a data adapter that loads the isoline graph ranges table over an OLE DB connection and
' writes back only edits to each range's minimum.
Option Strict Off
Option Explicit On

Imports System.IO.File
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmPreference
    Inherits System.Windows.Forms.Form

    Private WithEvents cls_CalcRP As cls_Calcula_RP

#Region " Metodos de Preenchimento de dataAdapter's "

    Private Function CreateRangeAdapter(ByVal connection As OleDbConnection) As OleDbDataAdapter
        Dim adapter As New OleDbDataAdapter()
        Dim cmd As OleDbCommand

        ' SelectCommand:
        cmd = New OleDbCommand( _
            "SELECT     Range, [Min], [Max], Cor, Habilitado" & vbCrLf & _
            "FROM         RangesGraficoIsolinhas", connection)
        adapter.SelectCommand = cmd
        ' Parameter:
        cmd.Parameters.Add("Range", OleDbType.Numeric, 10)
        cmd.Parameters.Add("Min", OleDbType.Double, 10)
        cmd.Parameters.Add("Max", OleDbType.Double, 10)
        cmd.Parameters.Add("Cor", OleDbType.VarWChar, 20)
        cmd.Parameters.Add("Habilitado", OleDbType.Boolean, 0)

        ' UpdateCommand:
        cmd = New OleDbCommand( _
            "UPDATE RangesGraficoIsolinhas SET [Min] = ? " & _
            "WHERE Range = ? ", connection)
        ' OLE DB parameters bind by position, so Min must be added before Range to match the order
        ' of the ? placeholders.
        cmd.Parameters.Add("Min", OleDbType.Numeric, 10, "Min")
        Dim param As OleDbParameter = cmd.Parameters.Add("Range", OleDbType.Numeric)
        param.SourceColumn = "Range"
        ' Matching on the original Range value keeps the WHERE clause aimed at the loaded row even
        ' if its Range cell was edited.
        param.SourceVersion = DataRowVersion.Original
        adapter.UpdateCommand = cmd

        Return adapter
    End Function

#End Region

End Class
