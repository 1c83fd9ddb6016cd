''' <summary>
''' Runs Form1 in a temporary working folder that holds, under the form's full Windows names, copies
''' of the notebook's notes and pictures and of the stubs' sounds; each test writes its own notes.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Both folder constants end in a backslash because file names are appended to them with &amp;
    ''' rather than Path.Combine.
    ''' </summary>
    Private Const Notes As String = "C:\Users\LabUser\source\repos\Medical Research\My Project\"
    Private Const Sounds As String = "C:\Users\LabUser\source\kaart\Kaart\My Project\"
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Form As Form1

    Public Sub New()
        Directory.CreateDirectory(Folder)
        ' The working folder is switched before any file is written, so every test starts from the
        ' fresh copies made below.
        Directory.SetCurrentDirectory(Folder)
        For Each Source In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Files"))
            ' Files ending in .wav go to the Sounds folder and every other file goes to the Notes
            ' folder. File.Copy does not overwrite, so two sources with the same name would throw
            ' here.
            File.Copy(Source, If(Source.EndsWith(".wav"), Sounds, Notes) & Path.GetFileName(Source))
        Next
        ' These writes overwrite any copied KL.txt or KL2.txt, so each test begins with the known
        ' texts "kl frequency" and "kl log".
        File.WriteAllText(Notes & "KL.txt", "kl frequency")
        File.WriteAllText(Notes & "KL2.txt", "kl log")
        ' The 7 by 5 size is unusual enough that the check in SelectLoadsTheEntrysNotesAndPicture
        ' proves the shown picture came from this file.
        Using Picture As New Bitmap(7, 5)
            Picture.Save(Notes & "kl+.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        ' The form is created only after all files are in place, so anything it reads when it
        ' starts finds them.
        Form = New Form1()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        ' The working folder is left before the recursive delete so the process is no longer
        ' sitting inside the folder being removed.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Each entry pairs a file's path with its bytes in hex, so a file holding 6B 6C reads
    ''' "path:6B-6C". Comparing two snapshots catches any file created, deleted or changed.
    ''' </summary>
    Private Function Snapshot() As String()
        Return Directory.GetFiles(Folder).Select(Function(f) f & ":" & BitConverter.ToString(File.ReadAllBytes(f))).ToArray()
    End Function

    <Fact>
    Public Sub StartShowsTheFormAfterItsSound()
        Assert.True(Form.Visible)
    End Sub

    <Fact>
    Public Sub SelectLoadsTheEntrysNotesAndPicture()
        Form.ListBox1.SelectedItem = "KL+"
        Assert.Equal("kl frequency", Form.TextBox2.Text)
        Assert.Equal("kl log", Form.TextBox1.Text)
        Assert.Equal(New Size(7, 5), Form.PictureBox1.Image.Size)
    End Sub

    <Fact>
    Public Sub SelectLeavesTheBoxOfAMissingFileEmpty()
        ' Another entry is selected first so that choosing KL+ afterwards is a real change of
        ' selection and reloads from disk.
        Form.ListBox1.SelectedItem = "Infrarood"
        File.Delete(Notes & "KL.txt")
        File.Delete(Notes & "kl+.jpg")
        Form.ListBox1.SelectedItem = "KL+"
        Assert.Equal("", Form.TextBox2.Text)
        Assert.Equal("kl log", Form.TextBox1.Text)
        Assert.Null(Form.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub SaveUnderTheListWritesTheFrequencyNote()
        Form.ListBox1.SelectedItem = "KL+"
        Form.TextBox2.Text = "new frequency"
        Form.Button1.PerformClick()
        ' TrimEnd allows for a trailing line break added on save. The untouched second note is
        ' compared exactly.
        Assert.Equal("new frequency", File.ReadAllText(Notes & "KL.txt").TrimEnd())
        Assert.Equal("kl log", File.ReadAllText(Notes & "KL2.txt"))
    End Sub

    <Fact>
    Public Sub SaveUnderTheResearchLogWritesTheSecondNote()
        Form.ListBox1.SelectedItem = "KL+"
        Form.TextBox1.Text = "new log"
        Form.Button2.PerformClick()
        Assert.Equal("new log", File.ReadAllText(Notes & "KL2.txt").TrimEnd())
        Assert.Equal("kl frequency", File.ReadAllText(Notes & "KL.txt"))
    End Sub

    <Fact>
    Public Sub EveryEntrySavesToTheFilesItLoadsFrom()
        ' Each entry gets its own texts, so if two entries shared a file the later save would
        ' overwrite the earlier one and the second loop would fail.
        For Each Entry As String In Form.ListBox1.Items
            Form.ListBox1.SelectedItem = Entry
            Form.TextBox2.Text = Entry & " frequency"
            Form.TextBox1.Text = Entry & " log"
            Form.Button1.PerformClick()
            Form.Button2.PerformClick()
        Next
        For Each Entry As String In Form.ListBox1.Items
            Form.ListBox1.SelectedItem = Entry
            Assert.Equal(Entry & " frequency", Form.TextBox2.Text.TrimEnd())
            Assert.Equal(Entry & " log", Form.TextBox1.Text.TrimEnd())
        Next
    End Sub

    <Fact>
    Public Sub EntryWithoutPictureClearsThePreviousOne()
        Form.ListBox1.SelectedItem = "KL+"
        Form.ListBox1.SelectedItem = "Backformed Electric magnetic"
        Assert.Null(Form.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub SaveWithNothingSelectedWritesNoFile()
        ' No entry has been selected since the form was shown.
        Dim Before = Snapshot()
        Form.TextBox2.Text = "frequency"
        Form.TextBox1.Text = "log"
        Form.Button1.PerformClick()
        Form.Button2.PerformClick()
        Assert.Equal(Before, Snapshot())
    End Sub

    <Fact>
    Public Sub SaveWithoutAnEditKeepsBothNotes()
        Form.ListBox1.SelectedItem = "KL+"
        Dim Before = Snapshot()
        Form.Button1.PerformClick()
        Form.Button2.PerformClick()
        Assert.Equal(Before, Snapshot())
    End Sub

    <Fact>
    Public Sub NextEntryClearsInfraroodsSecondPicture()
        Form.ListBox1.SelectedItem = "Infrarood"
        Dim Shown = Form.PictureBox2.Image
        Form.ListBox1.SelectedItem = "KL+"
        Assert.Null(Form.PictureBox2.Image)
        ' Reading Width on a disposed Bitmap throws ArgumentException, so this shows the old
        ' picture was disposed and not just removed from the box.
        Assert.Throws(Of ArgumentException)(Function() Shown.Width)
    End Sub
End Class
