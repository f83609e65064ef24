''' <summary>
''' Drives FrmNotebook as Sub Main hands it a work. Notes land under the test host's
''' Application.StartupPath; each test removes those it wrote.
''' </summary>
Public Class FrmNotebookTests
    Implements IDisposable

    ''' <summary>
    ''' Notes are expected under this folder as the work name plus ".txt", matching what the form is
    ''' assumed to read and write.
    ''' </summary>
    Private ReadOnly notesDir As String = IO.Path.Combine(Application.StartupPath, "notes")
    ''' <summary>
    ''' Collects every notes path a test touches so Dispose can remove them, including files only
    ''' the form was expected to write.
    ''' </summary>
    Private ReadOnly written As New List(Of String)

#Region "Helpers"
    ''' <summary>
    ''' Registers the path for cleanup before returning it, so a file created later at that path is
    ''' still deleted.
    ''' </summary>
    Private Function notesFile(ByVal work As String) As String
        Dim path As String = IO.Path.Combine(notesDir, work & ".txt")
        written.Add(path)
        Return path
    End Function

    Private Sub writeNotes(ByVal work As String, ByVal text As String)
        IO.Directory.CreateDirectory(notesDir)
        IO.File.WriteAllText(notesFile(work), text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each path As String In written
            IO.File.Delete(path)
        Next
        ' The folder is deleted only when empty, so notes the tests did not write survive.
        If IO.Directory.Exists(notesDir) AndAlso IO.Directory.GetFileSystemEntries(notesDir).Length = 0 Then
            IO.Directory.Delete(notesDir)
        End If
    End Sub
#End Region

#Region "Start, Open, Switch and Save"
    <Fact>
    Public Sub startSelectsTheNamedWorkAfterGeneralAndLeavesOutEntriesWithAColon()
        ' Temporarily adds an entry containing a colon to the shared settings; the Finally
        ' restores the collection for other tests.
        Dim works = Global.Shakespeare.My.Settings.WorksCollection
        works.Add("Act:Scene")
        Try
            Using frm As New FrmNotebook("Macbeth")
                Assert.Equal("General", frm.ComboBox1.Items(0))
                Assert.Equal("Macbeth", frm.ComboBox1.SelectedItem)
                Assert.DoesNotContain("Act:Scene", frm.ComboBox1.Items.Cast(Of String)())
            End Using
        Finally
            works.Remove("Act:Scene")
        End Try
        ' With an empty work name the selection is expected to fall back to General.
        Using frm As New FrmNotebook("")
            Assert.Equal("General", frm.ComboBox1.SelectedItem)
        End Using
    End Sub

    <Fact>
    Public Sub openShowsTheSavedNotesOfTheWork()
        writeNotes("Hamlet", "To be")
        Using frm As New FrmNotebook("Hamlet")
            frm.Show()
            Assert.Equal("To be", frm.txtNotebook.Text)
        End Using
    End Sub

    <Fact>
    Public Sub switchSavesTheShownWorkThenShowsTheNewOnesNotesOrNone()
        writeNotes("Othello", "Moor")
        ' Registered up front because the form, not the test, writes Macbeth's notes on the
        ' switch.
        Dim path As String = notesFile("Macbeth")
        Using frm As New FrmNotebook("Macbeth")
            frm.Show()
            frm.txtNotebook.Text = "Out, damned spot"
            ' Changing the selection is expected to save the old box text first, then load the new
            ' work's notes.
            frm.ComboBox1.SelectedItem = "Othello"
            Assert.Equal("Out, damned spot", IO.File.ReadAllText(path))
            Assert.Equal("Moor", frm.txtNotebook.Text)
            ' No notes file exists for Pericles, so the box is expected to be emptied.
            frm.ComboBox1.SelectedItem = "Pericles"
            Assert.Equal("", frm.txtNotebook.Text)
        End Using
    End Sub

    <Fact>
    Public Sub saveWritesTheBoxToTheWorksFileAndFlashesBackToWhite()
        Dim path As String = notesFile("King Lear")
        Using frm As New FrmNotebook("King Lear")
            frm.Show()
            frm.txtNotebook.Text = "Nothing will come of nothing"
            frm.btnSave.PerformClick()
            Assert.Equal("Nothing will come of nothing", IO.File.ReadAllText(path))
            Assert.Equal(Drawing.Color.White, frm.txtNotebook.BackColor)
        End Using
    End Sub
#End Region

#Region "Notebook File Section"
    <Fact>
    Public Sub readNotebookGivesEmptyForAMissingFile()
        Using frm As New FrmNotebook("")
            ' Takes a file name with its extension; a missing file yields an empty string.
            Assert.Equal("", frm.readNotebook("No Such Work.txt"))
        End Using
    End Sub
#End Region

End Class
