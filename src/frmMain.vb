' Holds the designer half of the main window: its Dispose override and the fields for the toolbar,
' status-bar labels, serial-port and Winsock ActiveX controls, ODBC and OLE DB commands and
' adapters, background workers, a typed dataset and a plain socket. The Friend fields are all
' declared WithEvents, so handlers anywhere in this partial class can attach to them with Handles
' clauses. The components container gathers designer-created components so that Dispose can
' release them before the base form tears itself down.
Option Strict Off
Option Explicit On

Imports System.Net.Dns
Imports System.Net.Sockets
Imports System.IO.TextReader

Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports FoundaStatFree22
Imports OpenMapSoftware.PointInPolygon
Imports System.Collections.Generic
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose, where disposing is True,
            ' because during finalization the managed objects they hold may already be gone. The
            ' Nothing check covers a form whose designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbToolBar As System.Windows.Forms.ToolStrip
    Friend WithEvents _tbToolBar_Open As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbToolBar_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _tbToolBar_Print As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _tbToolBar_Search As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbToolBar_Web As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbToolBar_Help As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbToolBar_Grafico As System.Windows.Forms.ToolStripButton
    Friend WithEvents stBarLblLANNETOR As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stBarTitle As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stBarLblEquip As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stBarLblOnOff As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stBarLblStatusFileModify As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stBarLblStatusTypeComm As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sbarLbl_Rx As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sbarLbl_Tx As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stBarLblStatusBetaVersion As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' These ActiveX controls are hosted on the form, and their events are those exposed by the
    ''' underlying COM controls.
    ''' </summary>
    Friend WithEvents MSComm1 As AxMSCommLib.AxMSComm
    Friend WithEvents WskLANNETOR As AxMSWinsockLib.AxWinsock
    Friend WithEvents _tbToolBar_Exportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbToolBar_Isolinhas As System.Windows.Forms.ToolStripButton
    Friend WithEvents OdbcSelectCommand1 As System.Data.Odbc.OdbcCommand
    Friend WithEvents OdbcInsertCommand1 As System.Data.Odbc.OdbcCommand
    Friend WithEvents OdbcUpdateCommand1 As System.Data.Odbc.OdbcCommand
    Friend WithEvents OdbcDeleteCommand1 As System.Data.Odbc.OdbcCommand
    Friend WithEvents daCalc_Aux As System.Data.Odbc.OdbcDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daCalcAux As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Each BackgroundWorker runs its DoWork handler on a thread-pool thread, so that handler must
    ''' not touch this form's controls directly. UI updates belong in the ProgressChanged or
    ''' RunWorkerCompleted handlers.
    ''' </summary>
    Friend WithEvents bgwThreadFillGraficoIso As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwThreadGeraArquivoHTML As System.ComponentModel.BackgroundWorker
    Friend WithEvents _tbToolBar_IC_3D As System.Windows.Forms.ToolStripButton
    Friend WithEvents bgwThread_CalcRP As System.ComponentModel.BackgroundWorker
    Friend WithEvents daAquisicao As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleInsert As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleSelect As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleUpdate As System.Data.OleDb.OleDbCommand
    Friend WithEvents DsTrabalho1 As EvdaVia.dsTrabalho
    Friend WithEvents _tbToolBar_RecortePoligono As System.Windows.Forms.ToolStripButton
    Friend WithEvents _tbToolBar_Stat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' This is a .NET Socket, unlike the Winsock control above, and it is declared without
    ''' WithEvents. Callers drive it only through its methods.
    ''' </summary>
    Public gWinSocket As System.Net.Sockets.Socket

    Private flngTimeInitial As Long
    ''' <summary>
    ''' WithEvents lets the form handle events raised by this object. The field stays Nothing, and
    ''' raises no events, until an instance is assigned to it.
    ''' </summary>
    Friend WithEvents cls_CalcRP As cls_Calcula_RP
End Class
