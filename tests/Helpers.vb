<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A synthetic image with the tables the editor reads, and ways to drive the program's own forms.
''' </summary>
Module Helpers
    Public Const ChipAdr As Integer = 248916
    Public Const ShutterYAdr As Integer = 233557

    ' Stage s: scroll lists 23 81 42 03|04 and 82 01, sprite indices, 14 sprite sets (set k slot j =
    ' (k+1)*&H100+j), enemy and item screens, Y positions, checkpoints 2 5 9 (stage s + 8: 0 3 3 on its
    ' list 82 01, which &H3B43 points at), two animation palettes.
    Function MakeRom(Optional ByVal chip As Byte = 3) As String
        Dim rom(16 + 16 * &H4000 - 1) As Byte
        For s As Integer = 0 To 7
            Dim b As Integer = s * &H4000
            Dim scr As Byte() = {&H23, &H81, &H42, CByte(3 + s Mod 2), &H82, 1, 0}
            scr.CopyTo(rom, b + &H3410)
            CType(New Byte() {0, &H12, &H24, &H36, &H48, &H5A, 0}, Byte()).CopyTo(rom, b + &H343C)
            For k As Integer = 0 To 13
                For j As Integer = 0 To 5
                    rom(b + &H3470 + k * 18 + j * 2) = CByte(k + 1)
                    rom(b + &H3470 + k * 18 + j * 2 + 1) = CByte(j)
                Next
                CType(New Byte() {&HF, &H16, &H30, &HF, &H21, &H11}, Byte()).CopyTo(rom, b + &H3470 + k * 18 + 12)
            Next
            CType(New Byte() {0, 1, 2, 4, 6, 8, 10, &HFF}, Byte()).CopyTo(rom, b + &H3610)
            CType(New Byte() {0, 2, 5, 7, 9, &HFF}, Byte()).CopyTo(rom, b + &H3A10)
            CType(New Byte() {&H40, &H50, &H60, &H44, &H54, &H64, 2, 5, 9, 0, 3, 3}, Byte()).CopyTo(rom, b + &H3B10)
            CType(New Byte() {0, 1, 3, 4, 5, 5}, Byte()).CopyTo(rom, b + &H3B40)
            rom(b + &H3E10) = 2
            rom(b + &H3E11) = 8
            For i As Integer = 0 To 96
                rom(b + &H3E12 + i) = CByte((i * 5 + s) Mod &H40)
            Next
        Next
        For s As Integer = 0 To 13
            rom(ChipAdr + s * 2) = chip
            rom(ChipAdr + s * 2 + 1) = 5
            rom(ShutterYAdr + s) = &H30
            rom(ShutterYAdr + 14 + s) = 2
            rom(ShutterYAdr + 28 + s) = 10
            rom(ShutterYAdr + 42 + s) = 12
        Next
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllBytes(path, rom)
        Return path
    End Function

    ''' <summary>Runs open, which shows a modal form, and act on that form from a timer inside its modal
    ''' loop; a failure in act closes the form and is thrown here, and so is a form that never opened.</summary>
    Sub Modal(Of T As Form)(ByVal open As Action, ByVal act As Action(Of T))
        Dim n As Integer = Application.OpenForms.Count
        Dim failure As Exception = New InvalidOperationException("no form opened")
        Dim ticker As New Timer With {.Interval = 20}
        AddHandler ticker.Tick, Sub()
                               If Application.OpenForms.Count <= n Then Return
                               ticker.Dispose()
                               Dim d As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               Try
                                   failure = Nothing
                                   act(DirectCast(d, T))
                               Catch ex As Exception
                                   failure = ex
                                   d.Close()
                               End Try
                           End Sub
        ticker.Start()
        open()
        ticker.Dispose()
        If failure IsNot Nothing Then Throw New Exception("in the dialog", failure)
    End Sub

    ''' <summary>Starts Form1 as the program does and answers its open dialog with path.</summary>
    Function OpenForm1(ByVal path As String) As Form1
        Dim f As New Form1
        f.romOpen.FileName = path
        Modal(Of Form)(Sub() f.Show(), Sub(d) d.AcceptButton.PerformClick())
        Return f
    End Function

    ''' <summary>Drags label i of the scroll panel by dx, dy with the left button, as Form1's handlers see it.</summary>
    Sub Drag(ByVal f As Form1, ByVal i As Integer, ByVal dx As Integer, ByVal dy As Integer)
        Dim lbl As Control = f.Pn_Scroll.Controls(i)
        Invoke(f, "labelGroup_MouseDown", lbl, Mouse(MouseButtons.Left, 1, 1))
        Invoke(f, "Pn_Scroll_MouseMove", lbl, Mouse(MouseButtons.Left, 1 + dx, 1 + dy))
        Invoke(f, "Pn_Scroll_MouseUp", lbl, Mouse(MouseButtons.Left, 1 + dx, 1 + dy))
    End Sub

    ''' <summary>Clicks the colour n in an open SelectPalette.</summary>
    Sub PickColour(ByVal d As SelectPalette, ByVal n As Integer)
        For Each c As Button In d.Tb.Controls
            If c.TabIndex = n Then c.PerformClick()
        Next
    End Sub

    Function NesColour(ByVal n As Integer) As Drawing.Color
        Return Drawing.Color.FromArgb(Global.Rock2edit.My.Resources.nes(n * 3), Global.Rock2edit.My.Resources.nes(n * 3 + 1), Global.Rock2edit.My.Resources.nes(n * 3 + 2))
    End Function

    Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, args)
    End Function

    Function Mouse(ByVal button As MouseButtons, ByVal x As Integer, ByVal y As Integer, Optional ByVal delta As Integer = 0) As MouseEventArgs
        Return New MouseEventArgs(button, 1, x, y, delta)
    End Function
End Module
