' Plays a string of hex bytes from TextBox1 as notes on a MIDI output device through winmm. The
' load handler opens the device into hMidOut, which every MD_ helper uses, and disposing the form
' resets and closes it. Button1 reads the text three characters per byte, with cnt as the
' position. Command bytes 00 to 09 set tempo, bend, program, velocity, base note or a dotted flag,
' skip operands or stop. Any other byte plays one note or rest and then blocks for its length.
Imports System.Runtime.InteropServices
Imports System.Threading
Public Class Form2
    '3C-1-1 Bit（C:Dec. 1=Y 2=x 3=x+Y） 11-111 音程 BaseC=60 1-10 Bit (Octave) 00-11 00-11 スタッカート=8分 16分 32分 64分 
    Declare Auto Function midiOutShortMsg Lib "winmm.dll" (ByVal hMidiOut As Integer, ByVal dwMsg As UInt32) As UInt32
    Declare Function midiOutGetNumDevs Lib "winmm.dll" () As Integer
    Declare Function midiOutOpen Lib "winmm.dll" (ByRef hmo As UInteger, ByVal iDeviceIO As Integer, ByVal dwCallback As Integer, ByVal dwCallbackInstance As Integer, ByVal dwFlags As Integer) As UInteger
    Declare Function midiOutReset Lib "winmm.dll" (ByVal hMidiOut As Integer) As Integer
    Declare Function midiOutClose Lib "winmm.dll" (ByVal hMidiOut As UInteger) As Integer
    ''' <summary>
    ''' midiOutOpen fills this through its ByRef argument in MD_Set, and all MD_ helpers send to it.
    ''' </summary>
    Dim hMidOut As UInteger

    ''' <summary>
    ''' Fails when there are no output devices or when midiOutOpen returns a nonzero error code,
    ''' which the If treats as True. Device ID -1 asks winmm for the MIDI mapper.
    ''' </summary>
    Function MD_Set() As Boolean
        If midiOutGetNumDevs() = 0 Then Return False
        If midiOutOpen(hMidOut, -1, 0, 0, 0) Then Return False
        Return True
    End Function
    Sub MD_End()
        midiOutReset(hMidOut)
        midiOutClose(hMidOut)
    End Sub
    ''' <summary>
    ''' Builds a channel 1 note-on with status 90 in the low byte, note in the next byte and Volume
    ''' as velocity in the third. With Volume 127 and note 64 the low three bytes are 7F 40 90.
    ''' </summary>
    Sub MD_On(ByVal note As Integer)
        Dim wdat As UInteger
        wdat = Volume * &H10000 + note * &H100 + &H90 + &H20000000
        midiOutShortMsg(hMidOut, wdat)
    End Sub
    ''' <summary>
    ''' Mode False sends status 80 with key byte 0 and Vel as velocity; every call shown passes
    ''' True.
    ''' </summary>
    Sub MD_Off(ByVal Mode As Boolean, Optional ByVal Vel As Byte = 0)
        Dim wdat As UInteger
        If Mode Then
            ' Controller 123 (all notes off) on channel 1 stops the notes that are sounding.
            wdat = &H7BB0
        Else
            wdat = Vel * &H10000 + &H80
        End If
        midiOutShortMsg(hMidOut, wdat)
    End Sub
    ''' <summary>
    ''' Program change on channel 1, with tone as the only data byte.
    ''' </summary>
    Sub MD_ChangeTone(ByVal tone As Integer)
        Dim wdat As UInteger
        wdat = tone * &H100 + &HC0
        midiOutShortMsg(hMidOut, wdat)
    End Sub
    ''' <summary>
    ''' Pitch bend on channel 1, with pitch as the low data byte and 0 as the high data byte.
    ''' </summary>
    Sub MD_PitchBend(ByVal pitch As Byte)
        Dim wdat As UInteger
        wdat = pitch * &H100 + &HE0
        midiOutShortMsg(hMidOut, wdat)
    End Sub
    ''' <summary>
    ''' Character index into TextBox1.Text; it keeps its value between clicks.
    ''' </summary>
    Dim cnt As Integer = 0
    ''' <summary>
    ''' TempoMul scales every length, and a TempoMul of 0 makes every wait 0 ms.
    ''' </summary>
    Dim TempoMul As Byte = 0
    Dim Volume As Byte = 127
    Dim Len As Integer = 0
    Dim Pitch As Byte = 0
    ''' <summary>
    ''' Futen lengthens only the next note or rest by half, and the note branch clears it.
    ''' </summary>
    Dim Futen As Boolean = False
    Dim Base As Byte = 60
    Private Sub Form2_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MD_End()
    End Sub

    ''' <summary>
    ''' With no usable device the form beeps and closes itself instead of showing.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MD_Set() = False Then
            Beep()
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim byData As Byte = &H0
        ' Indexed by the top three bits of a note byte; indexes 0 and 1 give no wait.
        Dim ArrLen() As Integer = New Integer() {0, 0, 8, 16, 32, 64, 128, 192}
        ' Each pass handles one command with its operands, then the step at the bottom moves to
        ' the next byte.
        While 1
            ' Empty text returns at once and leaves cnt unchanged.
            If TextBox1.Text = "" Then Exit Sub
            Try
                ' Each byte takes three characters. Reading past the end of the text, or a byte that
                ' is not hex, counts as end command 09.
                byData = Convert.ToByte(TextBox1.Text.Substring(cnt, 2), 16)
            Catch ex As ArgumentOutOfRangeException
                byData = &H9
            Catch ex As FormatException
                byData = &H9
            End Try
            Try
                Select Case byData
                    ' Commands 00 to 02 move cnt onto their operand first, so with the final step
                    ' each pair takes six characters.
                    Case &H0
                        cnt += 3
                        byData = Convert.ToByte(TextBox1.Text.Substring(cnt, 2), 16)
                        TempoMul = byData
                    Case &H1
                        cnt += 3
                        byData = Convert.ToByte(TextBox1.Text.Substring(cnt, 2), 16)
                        Pitch = byData
                    Case &H2
                        cnt += 3
                        byData = Convert.ToByte(TextBox1.Text.Substring(cnt, 2), 16)
                        ' Operand 00 gives program 0, 40 and C0 give 1 and 80 gives 2; any other
                        ' value leaves the program unchanged.
                        Select Case byData
                            Case &H0
                                MD_ChangeTone(0)
                            Case &H40
                                MD_ChangeTone(1)
                            Case &H80
                                MD_ChangeTone(2)
                            Case &HC0
                                MD_ChangeTone(1)
                        End Select
                    Case &H3
                        ' The low four bits map to velocities 7 to 127 in steps of 8, so operand
                        ' 0F gives (15 + 1) * 8 - 1 = 127.
                        Volume = Convert.ToByte(TextBox1.Text.Substring(cnt + 3, 2), 16)
                        Volume = Volume And &HF
                        Volume = (Volume + 1) * 8 - 1
                        cnt += 3
                    Case &H4
                        cnt += 9
                    Case &H5
                        ' Operand 30 (48) gives Base 60, so note byte 45 then sounds key 65.
                        Base = Convert.ToByte(TextBox1.Text.Substring(cnt + 3, 2), 16)
                        Base = Base + 12
                        cnt += 3
                    Case &H6
                        Futen = True
                    Case &H7
                        ' 07 skips two operand bytes and 08 skips one, without using them.
                        cnt += 6
                    Case &H8
                        cnt += 3
                    Case &H9
                        MD_Off(True)
                        Exit While
                    Case Else
                        '長さ( 02,1A,00 02-1A 0-1-1 Bit（1Tone=C:Dec.）11　-Byte Len (1tone=60) 11　-111)
                        If (byData And &H1F) = 0 Then
                            ' Low five bits of 0 make a rest; otherwise key Base plus those bits
                            ' starts, and no note-off is sent for the previous key.
                            MD_Off(True)
                        Else
                            MD_On(Base + (byData And &H1F))
                        End If
                        ' With TempoMul 10, byte 45 has top bits 010, giving 8 * 10 = 80, then 88
                        ' ms, or 132 ms after 06. Len is Integer, so each product is rounded.
                        Len = ArrLen((byData And &HE0) \ 32) * TempoMul
                        Len *= 1.1
                        If Futen Then Len *= 1.5
                        If Not Pitch = 0 Then MD_PitchBend(Pitch)
                        Futen = False
                        ' The handler returns only after the whole text has played.
                        Thread.Sleep(Len)
                End Select
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is ArgumentOutOfRangeException
                ' An operand that is missing or not hex ends the text as command 09 does.
                MD_Off(True)
                Exit While
            End Try
            cnt += 3
        End While
        ' Both exits from the loop arrive here, so the next click starts at the first byte.
        cnt = 0
    End Sub

    ''' <summary>
    ''' Rewinds so the next Button1 click starts at the first byte.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        cnt = 0
    End Sub
End Class
