''' <summary>
''' Shows a popup at the cursor with one colour control per palette index, coloured from the nes
''' resource's RGB byte triples. Clicking a control stores its TabIndex and closes with OK.
''' Right-clicking the panel stores &amp;HFF and closes with Cancel. Callers read the choice through
''' Getpal once the dialog closes.
''' </summary>
Public Class SelectPalette
    Dim res As Byte = &H0

    Public Sub New(ByVal a As Byte)
        InitializeComponent()
        Me.Location = Cursor.Position
        For Each c As Control In Tb.Controls
            ' Index n reads bytes 3n to 3n+2 as red, green and blue, so TabIndex 2 uses bytes 6, 7
            ' and 8.
            Dim cc As Color = Color.FromArgb(My.Resources.nes(c.TabIndex * 3), My.Resources.nes(c.TabIndex * 3 + 1), My.Resources.nes(c.TabIndex * 3 + 2))
            c.BackColor = cc
            TTp.SetToolTip(c, Hex(c.TabIndex) & " (" & cc.ToString & ")")
            AddHandler c.Click, AddressOf Buttons_Click
            ' Focuses the control whose index matches the passed-in current value.
            If c.TabIndex = a Then
                Me.ActiveControl = c
            End If
        Next
    End Sub

    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As EventArgs)
        res = CType(sender, Button).TabIndex
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Tb_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tb.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' &HFF marks that no colour was picked.
            res = &HFF
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Public Function Getpal() As Byte
        Return res
    End Function
End Class
