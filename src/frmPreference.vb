' Designer-generated part of a preferences form that declares its controls, tracking fields and an
' enum of coordinate types. It also creates the OleDb objects used to load and hold coordinate
' data. Dispose releases the designer's component container before the base form cleans up.
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.io
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPreference
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if releasing the components
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed components
            ' are not touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblInterValueY As System.Windows.Forms.Label
    Friend WithEvents lblIntervalY As System.Windows.Forms.Label
    Friend WithEvents lblRangesYValue As System.Windows.Forms.Label
    Friend WithEvents lblRangesY As System.Windows.Forms.Label
    Friend WithEvents gbPVizinhos As System.Windows.Forms.GroupBox
    Friend WithEvents lblMaxViz As System.Windows.Forms.Label
    Friend WithEvents nUDMaxVizinhos As System.Windows.Forms.NumericUpDown
    Friend WithEvents tabCoord As System.Windows.Forms.TabPage
    Friend WithEvents dgVCoord As System.Windows.Forms.DataGridView
    Friend WithEvents cmdAtualizar As System.Windows.Forms.Button
    Friend WithEvents cmdCrossValidation As System.Windows.Forms.Button
    Friend WithEvents cmdVerDados As System.Windows.Forms.Button

	Private fblnReloadFrmIsolinha As Boolean
	Private fblnComeFromLoad As Boolean
	Private fsngMaxX As Single
	Private fsngMaxY As Single
	''' <summary>
	''' Tipo de coordenada da preferência (gStructPreferencia.TipoCoordenadas): 1 graus, minutos e
	''' segundos, 2 graus decimais, 3 UTM.
	''' </summary>
	Public Enum TipoCoordenada
		''' <summary>
		''' The numbering starts at 1 to match the stored preference codes, so zero matches no
		''' member.
		''' </summary>
		DMS = 1
		DecimalDegrees = 2
		UTM = 3
	End Enum
	''' <summary>
	''' These OleDb objects are created with the form instance, so they exist before any event
	''' handler uses them.
	''' </summary>
	Private conn As New System.Data.OleDb.OleDbConnection
	Private cmd As New System.Data.OleDb.OleDbCommand
	Private daCoord As New System.Data.OleDb.OleDbDataAdapter
	Private dsCoord As New DataSet
End Class
