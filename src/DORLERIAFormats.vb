Imports System.Windows.Forms
Imports System.Net
Public Class DORLERIAFormats

    Dim pnt As Reports


    Private Sub btnAccountActivity_Click(sender As System.Object, e As System.EventArgs) Handles btnAccountActivity.Click

    End Sub


    Private Sub btnAccountDetail_Click(sender As System.Object, e As System.EventArgs) Handles btnAccountDetail.Click

    End Sub
    ''' <summary>
    ''' Replaces the list contents with one item per name returned by wsd.populateUTDxmlFiles;
    ''' Button1_Click later uses each item's text as both the remote and the local file name.
    ''' </summary>
    Private Sub loadZipFiles()
        Dim fileList() As String
        fileList = wsd.populateUTDxmlFiles
        Dim fileName As String
        lstZipFiles.Items.Clear()
        For Each fileName In fileList
            lstZipFiles.Items.Add(fileName)
        Next
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' The wait cursor is shown while loadZipFiles runs, because the list fetch blocks the UI
        ' thread until it returns.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        loadZipFiles()
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' With nothing selected the handler does nothing, and the status label keeps its previous
        ' text.
        If lstZipFiles.SelectedItems.Count > 0 Then
            Label1.Text = Nothing ' reset

            If System.IO.Directory.Exists("C:\\UTDfiles") = False Then
                System.IO.Directory.CreateDirectory("C:\\UTDfiles")
            End If

            Dim myWebClient As New WebClient()
            myWebClient.Credentials = New NetworkCredential("ftpuser", "YOUR_FTP_PASSWORD")

            Dim LvItm As ListViewItem
            Dim i As Integer
            i = 0
            Cursor.Current = Cursors.WaitCursor
            ' Each selected item's text is appended to the FTP folder URL, and the downloaded
            ' bytes are written to a file of the same name under C:\UTDfiles, replacing any
            ' existing file.
            For Each LvItm In lstZipFiles.SelectedItems
                Dim strSource As String = "ftp://ftp.files.example/FTPutd/" & LvItm.Text

                Try
                    Dim myData As Byte() = myWebClient.DownloadData(strSource)
                    Dim fs As System.IO.FileStream = _
                            System.IO.File.Create("C:\\UTDfiles\" & LvItm.Text)
                    fs.Write(myData, 0, myData.Length)
                    fs.Close()
                Catch eAs As Exception
                    ' The first failed download shows its message and leaves the handler, so later
                    ' selections are skipped and the label stays empty even if earlier files were
                    ' saved.
                    MessageBox.Show(eAs.Message)
                    Return
                End Try
                ' i counts completed downloads; for example, three selected items that all succeed
                ' produce "3 SUCCESSFUL FILES DOWNLOADED...".
                i = i + 1
            Next
            Label1.Text = i.ToString & " SUCCESSFUL FILES DOWNLOADED TO C:\UTDfiles FOLDER."

        End If
    End Sub
End Class
