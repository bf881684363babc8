' Progress dialog that sets its captions from GetStrings, offset by gintLanguage, when it loads.
' Cancelling only sets the shared gblnCancel flag and stops nothing itself.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmPrgBar
	Inherits System.Windows.Forms.Form
	
    Private Sub frmPrgBar_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		
	End Sub
	
    Private Sub frmPrgBar_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		
		sub_UpdateLanguage_frmPrgBar()
		lblStatus.Text = GetStrings(486 + gintLanguage)
		' Cleared on each load so a cancel from an earlier showing does not carry over.
		gblnCancel = False
		
	End Sub
	
	Public Sub sub_UpdateLanguage_frmPrgBar()
		
		Me.Text = GetStrings(86 + gintLanguage)
		cmdCancelar.Text = GetStrings(87 + gintLanguage)
		
	End Sub
	
	Private Sub lblStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStatus.Click
		
	End Sub
	
	Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
		' Only raises the flag. The form stays open, and any running work is not stopped here.
		gblnCancel = True
	End Sub
	
	Private Sub lblTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTimer.Click
		
	End Sub
	
	Private Sub lblOnLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOnLine.Click
		
	End Sub
End Class
