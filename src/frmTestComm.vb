' Gives a test window where the user types a frame as space-separated hex bytes, sends it over a
' serial or Ethernet link and sees the reply. Sub_SendCmd sets up the port from global parity,
' baud and port settings, turns the text into a byte string, then sends it through the MCO_
' routines with retries and checks the reply's CRC before showing it. Enter in the send box
' triggers a send, and numeric-keypad digits are spaced into pairs automatically. Captions come
' from GetStrings offset by gintLanguage, and closing the form closes frmMain's serial port.
Option Strict Off
Option Explicit On
Friend Class frmTestComm
    Inherits System.Windows.Forms.Form
	
	Private Sub cmdClean_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClean.Click
		txtRec.Text = vbNullString
		txtSend.Text = vbNullString
		
	End Sub
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
		
	End Sub
	
	Private Sub cmdSend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSend.Click
		Sub_SendCmd()
	End Sub
	
	Sub Sub_SendCmd()
		Dim aux As Object
		Dim sRes As String
		Dim bytError As Short
		Dim blnCRCisOK As Boolean
		Dim cont As Short ' verifica a barra de espaço
		Dim i As Short ' contador de retransmissões
		Dim byteData As Short ' byte de dados eviados
		Dim strByte As String ' byte de dados da str
		Dim strFrameToSend As String ' trama final
		
		
		' Configura a porta COM
		If StrComp(gstrParidade, "EVEN", CompareMethod.Text) = 0 Then
			gstrConfigPorta = "E,8,1"
		ElseIf StrComp(gstrParidade, "ODD", CompareMethod.Text) = 0 Then 
			gstrConfigPorta = "O,8,1"
		Else
			gstrConfigPorta = "N,8,1"
		End If

        Dim sCheckCOM As String
        Dim bCheckCOM As Boolean
        bCheckCOM = False
        sCheckCOM = vbNullString
        MCO_SubChecaPortaCom(bCheckCOM, sCheckCOM)
        If bCheckCOM Then
            MsgBox(sCheckCOM, MsgBoxStyle.Critical, aux)
            Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If


		' Connection types below 2 use the serial port, and type 2 uses Ethernet; other values
		' open nothing.
		If gbytTipoConexao < 2 Then
			MCO_AjustaPorta((gstrBaudRate), (gstrConfigPorta), CShort(Val(gstrNumPortaCom)))
			
			If gblnErrorPortNumber Then Exit Sub
		ElseIf gbytTipoConexao = 2 Then 
			sub_ConnectEneth()


		End If
		
		bytError = 0
		cont = 0
		byteData = 0
		strByte = ""
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		txtRec.Text = vbNullString
		
		cont = 1
		
		' Empty input returns here, after the port has already been set up, without sending
		' anything.
		If Len(txtSend.Text) = 0 Then
			Exit Sub
		End If
		
		'inclui um ESPACO NO FIM DO TEXTO
		If Not (Mid(txtSend.Text, Len(txtSend.Text), 1) = " ") Then txtSend.Text = txtSend.Text & " "
		
		strFrameToSend = vbNullString
		
		' For "01 03" padded to "01 03 ", cont=1 finds the space at 3, giving token "01" and
		' cont=4; the next pass finds the space at 6, giving "03" and cont=7, which ends the loop
		' with a two-byte frame.
		While cont < Len(txtSend.Text)
			
			byteData = InStr(cont, txtSend.Text, " ")
			
			strByte = "&H" & Mid(txtSend.Text, cont, byteData - cont)
			' Tokens outside 00-FF, such as "100" or "FFFF" (Val gives -1), cancel the whole send
			' before anything is transmitted.
			If Val(strByte) > 255 Or Val(strByte) < 0 Then
				MsgBox(GetStrings(185 + gintLanguage), MsgBoxStyle.Information)
				With txtSend
					.Focus()
					.SelectionStart = Len(txtSend.Text) + 1
					.SelectionLength = 0
				End With
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			
			
			strFrameToSend = strFrameToSend & Chr(Val(strByte))
			cont = byteData + 1
			' Runs of several spaces between tokens are skipped, so "01   03" parses the same as
			' "01 03".
			While Mid(txtSend.Text, cont, 1) = " " And cont < Len(txtSend.Text)
				cont = cont + 1
			End While
		End While
		
		'FUNCAO QUE FICA DENTRO DE UM LOOP RETRANSMITINDO SE FOR O CASO
		
		Dim inumtotrans As Short = gbytNumRetrans + 1
		For i = 1 To inumtotrans
            ' A False result ends the send at once, without the timeout message.
            If Not MCO_FunboolEnvRecDado(i, strFrameToSend, sRes, 256, False, 500) Then Exit Sub
						
			'Se o timeout foi atingido, preenche a variavel de transmissão de timeout de pacote
			'RESPOSTA DEVE CONTER MAIS DO QUE A DE BYTE DE CRC
			MCO_Sub_GeraCRC_TCP_Com(sRes)
			' A reply of two bytes or fewer holds no data beyond the CRC, so it counts as a failed
			' attempt and the loop goes round again.
			If Len(sRes) > 2 Then
				
				'INICIO VERIFICA CRC
				
				'TESTAR SE O CRC ESTA OK
				blnCRCisOK = MCO_funbool_ComparaCRC(sRes)
				If blnCRCisOK Then
					txtRec.Text = MCO_Fun0MostraResp(sRes)

                    'Se chegar ate aqui e porque recebeu resposta
                Else
                    txtRec.Text = GetStrings(186 + gintLanguage)
                End If
                Exit For
			Else
                ' The timeout text is shown only after the final attempt.
                If i > CShort(gbytNumRetrans) Then
                    txtRec.Text = GetStrings(99 + gintLanguage)
                End If
			End If
		Next i
		
		With txtSend
			.Focus()
			.SelectionStart = Len(txtSend.Text) + 1
			.SelectionLength = 0
		End With
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub frmTestComm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		cmdSend.Focus()
		
	End Sub
	
	Private Sub txtSend_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtSend.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
            ' Enter sends the frame, and setting KeyAscii to 0 marks the key handled so no newline
            ' goes into the box.
            cmdSend_Click(cmdSend, New System.EventArgs())
			KeyAscii = 0
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    Private Sub txtSend_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSend.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        'Verify Character is a digit number
        If KeyCode > 95 And KeyCode < 106 And Not (Strings.Right(txtSend.Text, 1) = " ") Then
            ' With the text laid out as pairs and spaces, a length with remainder 2 means a pair
            ' was just completed, so "01" becomes "01 " and "01 03" becomes "01 03 ".
            If Len(txtSend.Text) Mod 3 = 2 Then
                txtSend.Text = txtSend.Text & Space(1)
            End If

            With txtSend
                .SelectionStart = Len(txtSend.Text) + 1
                .SelectionLength = 0
            End With
        End If
    End Sub

    Private Sub frmTestComm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call sub_UpdateLanguage_frmTestComm()

    End Sub
    Sub sub_UpdateLanguage_frmTestComm()

        ' Each string index is shifted by gintLanguage to pick the text for the current language.
        Me.Text = GetStrings(5 + gintLanguage)
        fraSend.Text = GetStrings(182 + gintLanguage)
        fraReceber.Text = GetStrings(183 + gintLanguage)
        cmdClean.Text = GetStrings(184 + gintLanguage)
        cmdClose.Text = GetStrings(9 + gintLanguage)
        cmdSend.Text = GetStrings(78 + gintLanguage)

    End Sub

    Private Sub frmTestComm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        frmMain.sub_AjustaMenuToolBar(frmMain.mnuTestComm, Nothing, True, Nothing, Nothing, Nothing, Nothing, Nothing)

        ' Closing the port here releases it for other forms, and the check avoids closing a port
        ' that is not open.
        If frmMain.MSComm1.PortOpen Then
            frmMain.MSComm1.PortOpen = False
        End If

    End Sub

    Private Sub txtSend_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSend.TextChanged

    End Sub

End Class
