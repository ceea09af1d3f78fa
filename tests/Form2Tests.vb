''' <summary>
''' Checks the music player that Form1's menu opens by capturing what native code writes to file
''' descriptor 2. Stderr uses libc to copy descriptor 2, point it at a temp file, run the action,
''' and then put the saved descriptor back. Each expected line is three hex bytes. Two clicks must
''' give the same output twice.
''' </summary>
Public Class Form2Tests
    Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Declare Function dup2 Lib "libc" (ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    Declare Function creat Lib "libc" (ByVal path As String, ByVal mode As Integer) As Integer
    Declare Function close Lib "libc" (ByVal fd As Integer) As Integer

    ''' <summary>What native code writes on standard error while act runs.</summary>
    Private Shared Function Stderr(ByVal act As Action) As String
        Dim path As String = IO.Path.GetTempFileName()
        ' A copy of the real stderr is kept so that the Finally can restore it even when act
        ' throws.
        Dim saved As Integer = dup(2)
        Dim fd As Integer = creat(path, &O600)
        dup2(fd, 2)
        ' Once duplicated onto 2, fd is closed; descriptor 2 alone keeps the temp file open.
        close(fd)
        Try
            act()
        Finally
            dup2(saved, 2)
            close(saved)
        End Try
        ' The file is read only after descriptor 2 has been restored, so nothing more is written
        ' to it.
        Return IO.File.ReadAllText(path)
    End Function

    <Fact>
    Sub MenuOpensThePlayerWhichPlaysTheTextFromTheTopOnEachClick()
        Dim f As Form1 = OpenForm1(MakeRom())
        Modal(Of Form2)(Sub() f.M_F_Midi.PerformClick(),
              Sub(m)
                  m.TextBox1.Text = "05 30 00 04 45 09"
                  Dim played As String = Stderr(Sub()
                                                    m.Button1.PerformClick()
                                                    m.Button1.PerformClick()
                                                End Sub)
                  ' In MIDI terms, each click sends one note-on (90 41 7F) and then the
                  ' all-notes-off controller (B0 7B 00).
                  Assert.Equal(String.Concat(Enumerable.Repeat("90 41 7F" & vbLf & "B0 7B 00" & vbLf, 2)), played)
                  ' Pitch 05 goes into the bend's first data byte, and a byte or operand that is not hex ends the text.
                  m.TextBox1.Text = "01 05 05 30 00 04 45 ZZ"
                  played = Stderr(Sub()
                                      m.Button1.PerformClick()
                                      m.Button1.PerformClick()
                                  End Sub)
                  Assert.Equal(String.Concat(Enumerable.Repeat("90 41 7F" & vbLf & "E0 05 00" & vbLf & "B0 7B 00" & vbLf, 2)), played)
                  m.TextBox1.Text = "05 3Z"
                  ' A bad operand still ends with the all-notes-off message, but no note before
                  ' it.
                  Assert.Equal("B0 7B 00" & vbLf, Stderr(Sub() m.Button1.PerformClick()))
                  m.TextBox1.Text = ""
                  ' Empty text produces no messages at all, not even all-notes-off.
                  Assert.Equal("", Stderr(Sub() m.Button1.PerformClick()))
                  m.Close()
              End Sub)
        f.Close()
    End Sub
End Class
