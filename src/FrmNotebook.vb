''' <summary>
''' Keeps one plain-text notebook per work, stored as files in a notes folder beside the executable.
''' The combo box lists General plus the works from settings, and lblCurrentWork records which
''' notebook the text box currently holds. Changing the selection first saves the text under that
''' recorded name, then loads the newly chosen file, so edits carry over between switches. Reading
''' and existence checks swallow errors and fall back to empty text or False.
''' </summary>
Public Class FrmNotebook

#Region "Form Events"
    Private Sub FrmNotebook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim filePath As String
        Try
            filePath = translateToFilename(ComboBox1.SelectedItem, ".txt")
            If notebookExists(filePath) Then
                txtNotebook.Text = readNotebook(filePath)
                lblCurrentWork.Text = ComboBox1.SelectedItem
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Constructor"

    Public Sub New(ByVal selectedItem As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Entries containing a colon are left out of the list; General is inserted afterwards, so
        ' index 0 is always General.
        Dim w As String
        For Each w In My.Settings.WorksCollection
            If InStr(w, ":") <= 0 Then
                ComboBox1.Items.Add(w)
            End If
        Next
        ComboBox1.Items.Insert(0, "General")
        ' Setting the selection here raises SelectedIndexChanged, which loads the matching
        ' notebook.
        If selectedItem <> "" Then
            ComboBox1.SelectedItem = selectedItem
        Else
            ComboBox1.SelectedIndex = 0
        End If

    End Sub
#End Region

#Region "Notebook File Section"
    Private Sub saveNotebook(ByVal fileName As String)
        If Not My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\notes\") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\notes\")
        End If
        ' The False argument overwrites the whole file rather than appending to it.
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\notes\" & fileName, txtNotebook.Text, False)
    End Sub

    Public Function readNotebook(ByVal fileName As String)
        ' Stays empty when the file is missing or the read throws, so callers get an empty string
        ' instead of an error.
        Dim r As Object = ""
        Try
            If notebookExists(fileName) Then
                r = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\notes\" & fileName)
            End If
        Catch ex As Exception
        End Try
        Return r
    End Function

    Public Function notebookExists(ByVal fileName As String) As Boolean
        Dim r As Boolean = False
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\notes\" & fileName) Then
                r = True
            End If
        Catch ex As Exception
        End Try
        Return r
    End Function


#End Region

#Region "Form Objects Events"
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim currentFile As String
        Dim newFile As String

        currentFile = translateToFilename(lblCurrentWork.Text, ".txt")
        newFile = translateToFilename(ComboBox1.SelectedItem, ".txt")

        ' An empty label means no notebook is loaded yet, so nothing is saved; otherwise the text
        ' still belongs to the previous choice and is written there before being replaced.
        If lblCurrentWork.Text <> "" Then
            saveNotebook(currentFile)
        End If
        If notebookExists(newFile) Then
            txtNotebook.Text = readNotebook(newFile)
        Else
            txtNotebook.Text = ""
        End If
        lblCurrentWork.Text = ComboBox1.SelectedItem
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim filePath As String = translateToFilename(ComboBox1.SelectedItem, ".txt")
        saveNotebook(filePath)
        txtNotebook.BackColor = Drawing.Color.Yellow
        ' Refresh repaints the yellow background before Sleep blocks the UI thread for 200 ms,
        ' giving a brief flash to confirm the save.
        Me.Refresh()
        Threading.Thread.Sleep(200)
        txtNotebook.BackColor = Drawing.Color.White
    End Sub
#End Region

End Class
