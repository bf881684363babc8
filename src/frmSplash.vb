' Shows a splash form that reads a language setting from the local machine registry and writes a
' default of "1" when it finds none. It maps that setting to the global gintLanguage value, then
' fills the labels with Portuguese or English text and the four-part application version. On
' resize it centres itself on the primary screen and enables its timer. The first tick disables
' the timer and closes the form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Resources
Friend Class frmSplash
	Inherits System.Windows.Forms.Form
	
	
	Private Sub frmSplash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Labels are filled before anything else on load, so gintLanguage is already set while the
        ' splash is visible.
        Call sub_UpdateLanguage_frmSplash()

        ' Both branches end with lblBETA hidden, because boolDebug becomes True before the inner
        ' test.
        Dim boolDebug As Boolean
        boolDebug = False
        If boolDebug = True Then
            lblBETA.Visible = True
        Else
            boolDebug = True
            If boolDebug = True Then
                lblBETA.Visible = False
            Else
                lblBETA.Visible = True
            End If
        End If

	End Sub
    Sub sub_UpdateLanguage_frmSplash()
        Dim intAux As Integer
        Dim VStr_PathDados As String = ""
        Dim VStr_Versao As String = ""
        Dim VStr_Aux As String = ""

        ' OpenSubKey opens the key read-only; a missing key leaves 0 and a missing value returns Nothing,
        ' which reads as 0 here.
        Using regKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\LANNETOR\EvdaVia")
            If regKey IsNot Nothing Then intAux = regKey.GetValue("linguagem")
        End Using

        ' Zero means the key or value was missing or held 0; writing "1" stores the Portuguese
        ' choice. Access-denied and security failures are ignored, leaving intAux at 0, which the
        ' Select below also treats as Portuguese.
        If intAux = 0 Then
            Try
                Using regKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.CreateSubKey("Software\LANNETOR\EvdaVia")
                    regKey.SetValue("linguagem", "1")
                End Using
            Catch ex As UnauthorizedAccessException
            Catch ex As System.Security.SecurityException
            End Try
        End If

        ' Reading again picks up a value written just above; the stored string "1" converts to
        ' Integer 1 under Option Strict Off.
        Using regKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\LANNETOR\EvdaVia")
            If regKey IsNot Nothing Then intAux = regKey.GetValue("linguagem")
        End Using

        ' Registry value 1 gives 0 and 2 gives 10000; any other value, including 0, falls back to
        ' 0. The labels treat 0 as Portuguese and 10000 as English.
        Select Case intAux
            Case 1
                gintLanguage = 0
            Case 2
                gintLanguage = 10000
            Case Else
                gintLanguage = 0
        End Select

        ' Both languages use the same company line.
        If gintLanguage = 0 Then
            lblLANNETOR.Text = "Automação Industrial Ltda"
        ElseIf gintLanguage = 10000 Then
            lblLANNETOR.Text = "Automação Industrial Ltda"
        End If


        If gintLanguage = 0 Then
            lblVersion.Text = "Versão"
            VStr_Versao = "Versão"
        ElseIf gintLanguage = 10000 Then
            lblVersion.Text = "Version"
            VStr_Versao = "Version"
        End If

        If gintLanguage = 0 Then
            lblDescricao.Text = "Ferramenta de aquisição e análise gráfica do PNT2000"
        ElseIf gintLanguage = 10000 Then
            lblDescricao.Text = "Tool of acquisition and graphical analysis of the PNT2000"
        End If

        Dim Int_teste As Boolean
        Int_teste = False
        If Int_teste = True Then
            lblVersion.Text = VStr_Versao & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
        Else
            Int_teste = True
            If Int_teste = True Then
                lblVersion.Text = VStr_Versao & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
            Else
                lblVersion.Text = VStr_Versao & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
            End If
        End If

    End Sub

	Private Sub frmSplash_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		tmrSplash.Enabled = True
		Activate()
		With Me
            ' Only X and Y are applied, so the zero width and height are ignored. Example: a
            ' 1920-pixel screen and a 400-pixel form give X = (1920 − 400) / 2 = 760. The twips
            ' conversion scales both sizes alike before converting back.
            .SetBounds(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(.Width)) / 2), VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(.Height)) / 2), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
		End With
	End Sub
	
	Private Sub tmrSplash_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrSplash.Tick
		' The timer is disabled before closing so later ticks cannot call Close again; any
		' exception from Close is discarded.
		tmrSplash.Enabled = False
        Try
			Me.Close()
        Catch ex As Exception

        End Try

	End Sub
	
	Private Sub lblVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVersion.Click
	End Sub
	
	Private Sub lblDescricao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDescricao.Click
	End Sub
End Class
