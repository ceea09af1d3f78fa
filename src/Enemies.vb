''' <summary>
''' 敵の情報クラス。Index で選んだ敵のレコード(My.Resources の E00～E2F)を返す。
''' レコードは「名前,分類ビット,タイル1～6,第1パレット3色,第2パレット3色」で、名前の他は16進数。
''' </summary>
Public Class Enemies
    ''' <summary>
    ''' Index's backing value; only the Index setter writes it, and it reloads rec at the same time.
    ''' </summary>
    Private _Index As Byte
    ''' <summary>
    ''' Comma-separated fields of the current record. It is Nothing until Index is first set, so
    ''' reading Name, Tag, Graph or Palette before then throws.
    ''' </summary>
    Private rec() As String

    Public Property Index() As Byte
        Get
            Return _Index
        End Get
        Set(ByVal value As Byte)
            _Index = value
            ' The resource key is E plus the index in hex, padded to two digits, so index 10 reads
            ' E0A. Each set replaces the whole record.
            rec = My.Resources.ResourceManager.GetString("E" & Hex(value).PadLeft(2, "0"c)).Split(","c)
        End Set
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return rec(0)
        End Get
    End Property

    Public ReadOnly Property Tag() As Byte
        Get
            Return Convert.ToByte(rec(1), 16)
        End Get
    End Property

    Public ReadOnly Property Graph() As UInt16()
        Get
            Dim g(5) As UInt16
            For i As Integer = 0 To 5
                g(i) = Convert.ToUInt16(rec(2 + i), 16)
            Next
            Return g
        End Get
    End Property

    Public ReadOnly Property Palette(ByVal p As Integer, ByVal c As Integer) As Byte
        Get
            ' The field is 8 + p * 3 + c, so p = 1 and c = 2 reads field 13, the last colour of
            ' the second palette.
            Return Convert.ToByte(rec(8 + p * 3 + c), 16)
        End Get
    End Property
End Class
