' Shows the About window as an MDI child of frmMain. The constructor builds the designer controls,
' attaches the form to frmMain and shows that parent, hides the beta label, then fills the
' captions. Each caption comes from GetStrings using a base index plus the gintLanguage offset, so
' one offset switches every text at once. The version label adds the assembly's four version parts
' to the translated prefix.
Imports VB = Microsoft.VisualBasic
Imports System.IO

Public NotInheritable Class frmAboutBox

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Sub New()

        ' Add any initialization after the InitializeComponent() call. 
        InitializeComponent()

        ' The MDI parent is set before frmMain is shown, so this form opens inside the container
        ' window.
        MdiParent = frmMain
        frmMain.Show()
        sub_InicializaFrmAboutBox()

        ' This runs last, so captions reflect the gintLanguage value current at construction.
        Call sub_UpdateLanguage_frmAbout()

    End Sub


    Sub sub_InicializaFrmAboutBox()

        Dim password As String


        If Not IsNothing(My.Application.Info.Title) Then
            password = My.Application.Info.Title
        Else
            'Se o assemblyinfo nao foi correctamente preenchido, use o nome da aplikacao
            password = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        If 0 = 1 Then
            lblBETA.Visible = True
        Else
            If 1 = 1 Then
                lblBETA.Visible = False
            Else

                lblBETA.Visible = True
            End If

        End If

    End Sub

    Sub sub_UpdateLanguage_frmAbout()
        ' With an offset of 0 these four captions read entries 54 to 57. Any other offset shifts
        ' all four by the same amount.
        lblLANNETOR.Text = GetStrings(54 + gintLanguage)
        lblVersion.Text = GetStrings(55 + gintLanguage)
        lblDescricao.Text = GetStrings(56 + gintLanguage)
        cmdFechar.Text = GetStrings(57 + gintLanguage)

        If 0 = 1 Then
            lblVersion.Text = GetStrings(55 + gintLanguage) & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
        Else
            If 1 = 1 Then
                lblVersion.Text = GetStrings(55 + gintLanguage) & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
            Else
                lblVersion.Text = GetStrings(55 + gintLanguage) & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
            End If

        End If

        ' Replaces the designer caption "EvdaVia".
        Me.Text = GetStrings(399 + gintLanguage)

    End Sub

    Private Sub TextBoxDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFechar.Click
        Me.Close()
    End Sub

    Private Sub lblVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVersion.Click

    End Sub

    Private Sub lblDescricao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDescricao.Click

    End Sub
End Class
