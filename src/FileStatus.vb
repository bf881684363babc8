''' <summary>
''' Estado do arquivo de trabalho (*.pnt): aberto, salvo, modificado, caminho e origem no
''' histórico de arquivos recentes.
''' </summary>
Public Class FileStatus

    Public FileOpened As Boolean
    Public FileSaved As Boolean
    Public Modified As Boolean
    Public FilePath As String
    Public filename As String
    Public RecentFileNo As Integer
    Public ConfigIsDownloaded As Boolean
    Public ModifyAfterDwl As Boolean
    Public UploadModify As Boolean
    Public FileFromRecentFileList As Boolean

    ''' <summary>
    ''' Marca o arquivo como alterado ou não e habilita o comando Salvar do menu e da barra.
    ''' </summary>
    Public Sub SetModifyFlag(ByVal pblnModified As Boolean, ByVal pmnuSave As ToolStripMenuItem, ByVal ptbSave As ToolStripButton)
        Modified = pblnModified
        pmnuSave.Enabled = pblnModified
        ptbSave.Enabled = pblnModified
    End Sub

    Public Sub SetFileFromRecentFileList(ByVal pblnFromList As Boolean, ByVal pintFileNo As Integer)
        FileFromRecentFileList = pblnFromList
        RecentFileNo = pintFileNo
    End Sub

    Public Sub SetModifyAfterDwlFlag(ByVal pblnModified As Boolean)
        ModifyAfterDwl = pblnModified
    End Sub

    Public Sub SetUploadModifyFlag(ByVal pblnModified As Boolean)
        UploadModify = pblnModified
    End Sub

End Class
