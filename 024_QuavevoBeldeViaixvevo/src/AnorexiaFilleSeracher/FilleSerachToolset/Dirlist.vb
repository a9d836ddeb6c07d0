Namespace AnorexiaFilleSeracher.FilleSerachToolset
Public Class Dirlist
    ''' <summary>
    ''' Depth-first: files of pFolder first, then each subfolder's. Each item holds name, folder and
    ''' size.
    ''' </summary>
    Public Function GetFiles(ByVal pFolder As String, ByVal pSuffix As String) As List(Of ListViewItem)
        Dim aryFiles As New List(Of ListViewItem)
        For Each strFileName As String In System.IO.Directory.GetFiles(pFolder, "*." & pSuffix, IO.SearchOption.TopDirectoryOnly)
            Dim li As New ListViewItem
            li.Text = New System.IO.FileInfo(strFileName).Name
            With li
                .SubItems.Add(New System.IO.FileInfo(strFileName).Directory.FullName)
                ' Divides by 1000, not 1024, to two places: 1536 bytes gives "1.54 KB".
                .SubItems.Add((Math.Round(New System.IO.FileInfo(strFileName).Length / 1000, 2) & " KB"))

            End With
            aryFiles.Add(li)
        Next

        ' A folder that cannot be read throws and ends the whole listing.
        For Each strFolder As String In System.IO.Directory.GetDirectories(pFolder)
            For Each li As ListViewItem In GetFiles(strFolder, pSuffix)
                aryFiles.Add(li)
            Next
        Next
        Return aryFiles
    End Function

End Class
End Namespace
