''' <summary>
''' Computes byte offsets into a ROM image of 16 KiB banks from a stage number and a table kind.
''' Stages 0 to 7 use banks 0 to 7, and stages from 8 reuse the bank of stage minus 8. Those later
''' stages get either a separate address or the second half of a shared entry. SetAddress adds
''' constant table bases to the bank start, and for two kinds it also adds a byte read from
''' Form1.buf. SetBank returns only the bank start.
''' </summary>
Public Class NES
    ''' <summary>
    ''' Each bank starts at stg * 4000 hex (1024 * 16). For example, stg 10 with EnemyIndex gives 2
    ''' * 4000 + 3B10 + 12 + 3 = BB1F hex. A mode outside the sixteen members matches no case and
    ''' returns the default 0.
    ''' </summary>
    Public Shared Function SetAddress(ByVal stg As Integer, ByVal mode As ROMAdr) As Integer
        Select Case mode
            ' For stages from 8 the table start moves by the byte at bank + 3B43, which is the
            ' address ContinueScroll returns for that stage (3B10 + 6 * 8 + 3). For this reason
            ' Form1.buf must already hold the image.
            Case ROMAdr.ScrollIndex
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H34 * &H100 + &H10
                Else
                    Return (stg - 8) * (1024 * &H10) + &H34 * &H100 + &H10 + Form1.buf((stg - 8) * (1024 * &H10) + &H3B * &H100 + &H43)
                End If
            Case ROMAdr.SpriteBankIndex
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H34 * &H100 + &H3C
                Else
                    Return (stg - 8) * (1024 * &H10) + &H34 * &H100 + &H3C + Form1.buf((stg - 8) * (1024 * &H10) + &H3B * &H100 + &H43)
                End If
            ' Stage stg and stg + 8 get the same address here, with no offset.
            Case ROMAdr.SpriteSet
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H34 * &H100 + &H70
                Else
                    Return (stg - 8) * (1024 * &H10) + &H34 * &H100 + &H70
                End If
            ' From here through ContinueRScr each table is a six-byte group at 3B10 + 6 * k.
            ' Stages 0 to 7 use the first three bytes of the group, and stages from 8 use the last
            ' three through the + 3.
            Case ROMAdr.YPosition
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 3
                End If
            Case ROMAdr.ContinueScreen
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10 + 6
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 6 + 3
                End If
            Case ROMAdr.EnemyIndex
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 2
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 2 + 3
                End If
            Case ROMAdr.ItemIndex
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 3
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 3 + 3
                End If
            Case ROMAdr.MAdrBackLow
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 4
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 4 + 3
                End If
            Case ROMAdr.MAdrBackHigh
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 5
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 5 + 3
                End If
            Case ROMAdr.MAdrFrontLow
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 6
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 6 + 3
                End If
            Case ROMAdr.MAdrFrontHigh
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 7
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 7 + 3
                End If
            Case ROMAdr.ContinueScroll
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 8
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 8 + 3
                End If
            Case ROMAdr.ContinueLScr
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 9
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 9 + 3
                End If
            Case ROMAdr.ContinueRScr
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 10
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3B * &H100 + &H10 + 6 * 10 + 3
                End If
            ' Palette tables sit on page 3E for stages 0 to 7 and on page 3F for stages from 8, at
            ' the same offsets within the page.
            Case ROMAdr.PaletteSet
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3E * &H100 + &H10
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3F * &H100 + &H10
                End If
            Case ROMAdr.PaletteAnim
                If stg < 8 Then
                    Return stg * (1024 * &H10) + &H3E * &H100 + &H32
                Else
                    Return (stg - 8) * (1024 * &H10) + &H3F * &H100 + &H32
                End If
        End Select
    End Function
    ''' <summary>
    ''' Returns the first term of every SetAddress result, so stg 9 gives 4000 hex. There is no
    ''' range check, so a negative stg gives a negative offset.
    ''' </summary>
    Public Shared Function SetBank(ByVal stg As Integer) As Integer
        If stg < 8 Then
            Return stg * (1024 * &H10)
        Else
            Return (stg - 8) * (1024 * &H10)
        End If
    End Function
    ''' <summary>
    ''' Each of the sixteen values selects one case of SetAddress.
    ''' </summary>
    Enum ROMAdr As Byte
        ScrollIndex = &H0
        SpriteBankIndex = &H1
        SpriteSet = &H2
        YPosition = &H3
        ContinueScreen = &H4
        EnemyIndex = &H5
        ItemIndex = &H6
        MAdrBackLow = &H7
        MAdrBackHigh = &H8
        MAdrFrontLow = &H9
        MAdrFrontHigh = &HA
        ContinueScroll = &HB
        ContinueLScr = &HC
        ContinueRScr = &HD
        PaletteSet = &HE
        PaletteAnim = &HF
    End Enum

End Class
