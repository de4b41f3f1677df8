''' <summary>
''' The folder picker behind the Photos and Thumbnails "..." buttons. Windows Forms'
''' FolderBrowserDialog does the work.
''' </summary>
Public Class BrowseForFolder
    Dim dlg As New FolderBrowserDialog

    Public Property Description() As String
        Get
            Return dlg.Description
        End Get
        Set(ByVal value As String)
            dlg.Description = value
        End Set
    End Property

    Public Function ShowDialog() As DialogResult
        Return dlg.ShowDialog()
    End Function

    Public ReadOnly Property Path() As String
        Get
            Return dlg.SelectedPath
        End Get
    End Property
End Class
