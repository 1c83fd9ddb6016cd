' Shows and edits notes about a fixed set of topics, each stored as files on disk. Selecting a
' topic in ListBox1 clears both text boxes and both picture boxes, then loads that topic's two
' note files and pictures. Button1 writes TextBox2 back to the topic's first note file, and
' Button2 writes TextBox1 back to its second. The topic-to-file pairing is written out separately
' in all three Select Case blocks, so adding or renaming a topic means changing all three with
' identical item text and file names. Each action ends by playing a sound and waiting for it to
' finish.
Option Explicit On
Imports System.IO
Public Class Form1
    ''' <summary>
    ''' The body is empty, so clicking the label has no effect.
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' Resets the display, then fills it from the files paired with the selected item, so no text
    ''' or picture from the previous topic remains.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

        TextBox1.Clear()
        TextBox2.Clear()
        ' Image.FromFile keeps its file open until the image is disposed, so the old images are
        ' released here before the boxes are refilled.
        PictureBox1.Image?.Dispose()
        PictureBox2.Image?.Dispose()
        ' Clearing the reference after Dispose stops the box from painting an image that has
        ' already been released.
        PictureBox1.Image = Nothing
        PictureBox2.Image = Nothing


        ' A note or picture that does not exist yet is skipped, so its box stays empty.
        On Error Resume Next
        ' SelectedItem is compared with each string as written. If nothing is selected, or the
        ' item text matches no case, no branch runs and the boxes stay empty.
        Select Case ListBox1.SelectedItem
            Case "Backformed Electron"

                ' TextBox2 always gets the first note file and TextBox1 the second. Button1 and
                ' Button2 write back to these same files, so the pairing must stay the same in all
                ' three handlers.
                TextBox2.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\Backformed Electron.txt")

                TextBox1.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\Backformed Electron 2.txt")

                ' Under On Error Resume Next, a failed read or image load skips only that
                ' statement. For example, if the first note file is missing, TextBox2 stays empty
                ' while the second note and the picture still load.
                PictureBox1.Image = Image.FromFile("C:\Users\LabUser\source\repos\Medical Research\My Project\backformd electron 1.jpg")


            Case "KL+"

                TextBox2.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\KL.txt")

                TextBox1.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\KL2.txt")

                PictureBox1.Image = Image.FromFile("C:\Users\LabUser\source\repos\Medical Research\My Project\kl+.jpg")

            Case "Anti-gesteldde Proton"

                TextBox2.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\an.txt")

                TextBox1.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\an2.txt")

                PictureBox1.Image = Image.FromFile("C:\Users\LabUser\source\repos\Medical Research\My Project\before sound.png")


            Case "Electron Neutraal"

                TextBox2.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\en.txt")

                TextBox1.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\en2.txt")

                PictureBox1.Image = Image.FromFile("C:\Users\LabUser\source\repos\Medical Research\My Project\electron neutronaal.png")


            Case "Backformed Electric magnetic"

                TextBox2.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\bem.txt")

                TextBox1.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\bem2.txt")

                ' This topic has no picture, so PictureBox1 stays empty as it was cleared above.
                PictureBox1.Image = Nothing


            Case "Vacuum Electric"

                TextBox2.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\ev.txt")

                TextBox1.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\ev2.txt")

                PictureBox1.Image = Image.FromFile("C:\Users\LabUser\source\repos\Medical Research\My Project\el+.png")

            Case "Infrarood"

                TextBox2.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\i.txt")

                TextBox1.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\i2.txt")

                PictureBox1.Image = Image.FromFile("C:\Users\LabUser\source\repos\Medical Research\My Project\ontwakening2.png")


                ' Infrarood is the only topic that fills PictureBox2. For every other topic it
                ' stays cleared.
                PictureBox2.Image = Image.FromFile("C:\Users\LabUser\source\repos\Medical Research\My Project\ph0.jpg")


            Case "Electric"

                TextBox2.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\ec.txt")

                TextBox1.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\ec2.txt")

                PictureBox1.Image = Image.FromFile("C:\Users\LabUser\source\repos\Medical Research\My Project\electricvib2.png")

            Case "Electro Magnetic"

                TextBox2.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\emn.txt")

                TextBox1.Text = File.ReadAllText("C:\Users\LabUser\source\repos\Medical Research\My Project\emn2.txt")

                PictureBox1.Image = Image.FromFile("C:\Users\LabUser\source\repos\Medical Research\My Project\ssa.png")

        End Select
        ' Normal error handling is restored here, so an error while playing the sound is not
        ' silently ignored.
        On Error GoTo 0
        ' WaitToComplete keeps the UI thread busy until the sound ends, so the form does not
        ' respond to input during playback.
        My.Computer.Audio.Play("C:\Users\LabUser\source\kaart\Kaart\My Project\bleep4.wav", Microsoft.VisualBasic.AudioPlayMode.WaitToComplete)

    End Sub

    ''' <summary>
    ''' Overwrites the selected topic's first note file with the contents of TextBox2. The False
    ''' argument means replace rather than append, and the file is created if it does not exist.
    ''' This handler has no On Error statement, so a failed write raises an exception. If no item
    ''' matches, nothing is written, but the sound still plays.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Select Case ListBox1.SelectedItem
            Case "Backformed Electron"


                ' Each case declares its own writer. Close flushes the text and releases the file,
                ' so a later selection can read it again.
                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\Backformed Electron.txt", False)
                sw.Write(TextBox2.Text)
                sw.Close()

            Case "KL+"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\KL.txt", False)
                sw.Write(TextBox2.Text)
                sw.Close()

            Case "Anti-gesteldde Proton"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\an.txt", False)
                sw.Write(TextBox2.Text)
                sw.Close()


            Case "Electron Neutraal"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\en.txt", False)
                sw.Write(TextBox2.Text)
                sw.Close()

            Case "Backformed Electric magnetic"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\bem.txt", False)
                sw.Write(TextBox2.Text)
                sw.Close()

            Case "Vacuum Electric"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\ev.txt", False)
                sw.Write(TextBox2.Text)
                sw.Close()

            Case "Infrarood"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\i.txt", False)
                sw.Write(TextBox2.Text)
                sw.Close()

            Case "Electric"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\ec.txt", False)
                sw.Write(TextBox2.Text)
                sw.Close()

            Case "Electro Magnetic"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\emn.txt", False)
                sw.Write(TextBox2.Text)
                sw.Close()

        End Select
        My.Computer.Audio.Play("C:\Users\LabUser\source\kaart\Kaart\My Project\bleep3.wav", Microsoft.VisualBasic.AudioPlayMode.WaitToComplete)

    End Sub

    ''' <summary>
    ''' Mirrors Button1 for the second note file, saving TextBox1. These are the same files the
    ''' selection handler loads into TextBox1.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Select Case ListBox1.SelectedItem
            Case "Backformed Electron"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\Backformed Electron 2.txt", False)
                sw.Write(TextBox1.Text)
                sw.Close()

            Case "KL+"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\KL2.txt", False)
                sw.Write(TextBox1.Text)
                sw.Close()

            Case "Anti-gesteldde Proton"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\an2.txt", False)
                sw.Write(TextBox1.Text)
                sw.Close()


            Case "Electron Neutraal"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\en2.txt", False)
                sw.Write(TextBox1.Text)
                sw.Close()

            Case "Backformed Electric magnetic"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\bem2.txt", False)
                sw.Write(TextBox1.Text)
                sw.Close()

            Case "Vacuum Electric"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\ev2.txt", False)
                sw.Write(TextBox1.Text)
                sw.Close()


            Case "Infrarood"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\i2.txt", False)
                sw.Write(TextBox1.Text)
                sw.Close()

            Case "Electric"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\ec2.txt", False)
                sw.Write(TextBox1.Text)
                sw.Close()

            Case "Electro Magnetic"

                Dim sw As StreamWriter
                sw = New StreamWriter("C:\Users\LabUser\source\repos\Medical Research\My Project\emn2.txt", False)
                sw.Write(TextBox1.Text)
                sw.Close()

        End Select
        ' Plays the same sound as Button1 and waits for it to finish, so the button's click
        ' handling does not return until playback ends.
        My.Computer.Audio.Play("C:\Users\LabUser\source\kaart\Kaart\My Project\bleep3.wav", Microsoft.VisualBasic.AudioPlayMode.WaitToComplete)

    End Sub

    ''' <summary>
    ''' Load runs before the form is first shown, so waiting for the sound delays the form's first
    ''' appearance until playback ends.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Computer.Audio.Play("C:\Users\LabUser\source\kaart\Kaart\My Project\online.wav", Microsoft.VisualBasic.AudioPlayMode.WaitToComplete)
    End Sub

    ''' <summary>
    ''' The body is empty, so clicking the picture does nothing.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub
End Class
