''' <summary>
''' Provides lookups into four parallel tables of 48 rows each (text, tag, six graph values and a
''' pair of byte triples), all selected by one shared index. A caller first sets Index, which caps
''' the value at the last row, then reads Name, Tag, Graph or Palette, or calls GetEn to get the
''' text, tag and graph values in one call. Because the module keeps a single _index, every reader
''' sees the value last set, starting from 0. Graph and Palette copy table values into new arrays,
''' so a caller can change what it gets back without altering the tables.
''' </summary>
Public Module Enemies
    ''' <summary>
    ''' Selects the row that every other member reads, and is the only way to change it.
    ''' </summary>
    Public Property Index() As Byte
        Get
            Return _index
        End Get
        Set(ByVal value As Byte)
            ' A value above &H2F is capped rather than rejected: setting 60 (&H3C) stores &H2F,
            ' which is 47, the last row. Byte cannot be negative, so the stored index always lies
            ' in 0..47. That range matches the 48 rows of each table, so the reads below cannot go
            ' out of bounds.
            If value > &H2F Then
                _index = &H2F
            Else
                _index = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Returns its results through ByRef arguments. An omitted argument receives only its default,
    ''' so a caller can ask for any subset. n and t are always written. g is filled only when an
    ''' array is passed, and it needs at least six elements or the loop throws
    ''' IndexOutOfRangeException. The caller's array is filled in place and is not replaced.
    ''' </summary>
    Public Sub GetEn(Optional ByRef n As String = "", Optional ByRef t As Byte = Nothing, Optional ByRef g() As UInt16 = Nothing)
        n = EnemyText(_index)
        t = EnemyTag(_index)
        If g IsNot Nothing Then
            ' The bound &H5 matches the six columns of EnemyGraphs. If the table gains columns,
            ' this loop and the one in Graph must change with it.
            For i As Byte = 0 To &H5
                g(i) = EnemyGraphs(_index, i)
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Some entries span two lines. Entry 8 joins its two parts with vbCrLf, so a caller that shows
    ''' the text in one line must deal with the break.
    ''' </summary>
    Public ReadOnly Property Name() As String
        Get
            Return EnemyText(_index)
        End Get
    End Property
    ''' <summary>
    ''' Returns the single byte from EnemyTag for the current row, with no conversion.
    ''' </summary>
    Public ReadOnly Property Tag() As Byte
        Get
            Return EnemyTag(_index)
        End Get
    End Property
    Public ReadOnly Property Graph() As UInt16()
        Get
            ' An upper bound of 5 gives six elements, one per column. A new array is built on
            ' every read, so two reads return separate arrays, and writing to one changes neither
            ' the other nor the table.
            Dim TheArray(5) As UInt16
            For i As Byte = 0 To &H5
                TheArray(i) = EnemyGraphs(_index, i)
            Next i
            Return TheArray
        End Get
    End Property
    Public ReadOnly Property Palette() As Byte(,)
        Get
            ' Builds a new 2 by 3 array on each read. The first index picks one of the row's two
            ' triples and the second picks a byte within that triple. Triples stored as &HFF,
            ' &HFF, &HFF are copied as they are.
            Dim ThePal(1, 2) As Byte
            For i As Byte = 0 To &H1
                For j As Byte = 0 To &H2
                    ThePal(i, j) = EnemyPal(_index, i, j)
                Next j
            Next i
            Return ThePal
        End Get
    End Property

#Region "Enemy Data"
    ''' <summary>
    ''' The shared row selector. It is private to the module and starts at 0, so members read row 0
    ''' until Index is set. The only code that writes it is the Index setter, which keeps it within
    ''' 0..47.
    ''' </summary>
    Dim _index As Byte

    ''' <summary>
    ''' Holds 48 entries for rows 0..47, in the same order as the rows of EnemyGraphs, EnemyTag and
    ''' EnemyPal. Adding or removing an entry here without doing the same in those tables, and in
    ''' the &amp;H2F cap, would misalign the rows or allow reads past the end.
    ''' </summary>
    Dim EnemyText() As String = {"シュリンク", "M-445", "クロウ", "タニッシー", "ケロッグ", "アンコウ", "リフト", _
                                             "落下ブロック", "即死レーザー" & vbCrLf & "（うまい棒）", "バットン", "ロビット", "フレンダー", _
                                             "モンキング", "クック", "テリー", "チャンキーメーカー", "ピエロボット", "フライボーイ", _
                                             "壊せる壁", "トゲプレス", "ブロッキー", "ネオメットール", "マタサブロウ", "ピピ", "カミナリゴロー", _
                                             "ゴブリン", "プチゴブリン", "スプリンガー", "モール", "ショットマン", "スナイパーアーマー", _
                                             "スナイパージョー", "スクワーム", "消える足場", "メカドラゴン", "ピコピコ君", "ブービームトラップ", _
                                             "ビッグフィッシュ", "溶解液", "水しぶき", "ヒートマン", "エアーマン", "ウッドマン", "バブルマン", _
                                             "クイックマン", "フラッシュマン", "メタルマン", "クラッシュマン"}
    ''' <summary>
    ''' Holds 48 rows of 6 columns. In a UInt16 initializer, Nothing is 0, so every slot written as
    ''' Nothing reads back as 0 through Graph and GetEn. Those readers cannot tell an empty slot
    ''' from a stored 0.
    ''' </summary>
    Dim EnemyGraphs(,) As UInt16 = {{&H9E02, &H9F02, Nothing, Nothing, Nothing, Nothing}, _
                                    {Nothing, Nothing, &H9702, Nothing, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, &H9D03, Nothing, Nothing}, _
                                    {&H9B03, &H9C03, Nothing, Nothing, Nothing, Nothing}, _
                                    {&H9B02, &H9C02, &H9D02, Nothing, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, &H9C04, &H9D04, Nothing}, _
                                    {Nothing, Nothing, Nothing, &H9503, Nothing, Nothing}, _
                                    {Nothing, Nothing, &H9D02, Nothing, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, &H9402, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, &H9402, &H9302, Nothing}, _
                                    {&H9802, &H9902, &H9A02, Nothing, Nothing, Nothing}, _
                                    {&H9804, &H9904, &H9A04, &H9B04, Nothing, Nothing}, _
                                    {&H9801, &H9901, &H9A01, &H9B01, Nothing, Nothing}, _
                                    {&H9001, &H9101, &H9201, &H9301, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, Nothing, &H9301, Nothing}, _
                                    {&H9004, &H9104, &H9204, Nothing, &H9304, Nothing}, _
                                    {&H9601, &H9701, Nothing, Nothing, Nothing, Nothing}, _
                                    {&H9401, &H9501, Nothing, Nothing, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, Nothing, Nothing, &H9F03}, _
                                    {Nothing, Nothing, Nothing, &H9E04, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, &H9E03, Nothing, Nothing}, _
                                    {Nothing, Nothing, &H9202, &H9A03, Nothing, Nothing}, _
                                    {&H9002, &H9102, &H9202, Nothing, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, Nothing, &H9C01, Nothing}, _
                                    {&H9D01, &H9E01, &H9F01, Nothing, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, &H9A03, Nothing, &H9603}, _
                                    {Nothing, Nothing, Nothing, &H9A03, Nothing, &H9603}, _
                                    {Nothing, Nothing, Nothing, Nothing, Nothing, &H9F03}, _
                                    {Nothing, Nothing, Nothing, Nothing, &H9003, Nothing}, _
                                    {&H9803, &H9903, Nothing, Nothing, Nothing, Nothing}, _
                                    {&H9103, &H9203, &H9303, &H9403, &H9503, Nothing}, _
                                    {Nothing, Nothing, Nothing, &H9403, &H9503, Nothing}, _
                                    {Nothing, Nothing, Nothing, &H9E04, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, &H9703, Nothing, Nothing}, _
                                    {&HAA07, &HAB07, &HAC07, &HAD07, &HAE07, &H9603}, _
                                    {&H9D05, &H9E05, &H9F05, Nothing, Nothing, Nothing}, _
                                    {&H9706, Nothing, Nothing, Nothing, Nothing, Nothing}, _
                                    {&H9404, &H9504, &H9604, &H9704, Nothing, Nothing}, _
                                    {&H9D02, &H9003, Nothing, Nothing, Nothing, Nothing}, _
                                    {Nothing, Nothing, Nothing, Nothing, &H9F04, Nothing}, _
                                    {&H9806, &H9906, &H9A06, &H9B06, &H9C06, &H9D06}, _
                                    {&HAB05, &HAC05, &HAD05, &HAA06, &HAB06, &HAC06}, _
                                    {&HAC06, &HAD06, &HAE06, &HAF06, &HB006, &HB106}, _
                                    {&H9807, &H9907, &H9A07, &H9B07, &H9C07, &H9D07}, _
                                    {&H9007, &H9107, &H9207, &H9307, &H9407, &H9507}, _
                                    {&H9E06, &H9F06, &H9607, &H9707, &H9E07, &H9F07}, _
                                    {&HB003, &HB103, &HB203, &HB303, &HAA05, &HAB05}, _
                                    {&HAE05, &HAF05, &HB005, &HB105, &HB205, &HB305}}
    ''' <summary>
    ''' Holds one byte per row, 48 in total, indexed the same way as EnemyText.
    ''' </summary>
    Dim EnemyTag() As Byte = {&H3, &H3, &H3, &H3, &H5, &H28, &H30, &H11, &H30, &H3, &H5, &H28, _
                              &H5, &H5, &H3, &H24, &H5, &H5, &H11, &H11, &H5, &H3, &H5, &H3, _
                              &H5, &H28, &H22, &H3, &H3, &H3, &H9, &H5, &H3, &H11, &H20, &H20, _
                              &H20, &H9, &H11, &H11, &H40, &H40, &H40, &H40, &H40, &H40, &H40, &H40}
    ''' <summary>
    ''' Holds 48 rows, each made of two triples of bytes. Palette reads back all six bytes of the
    ''' current row, so every row must keep exactly this 2 by 3 shape.
    ''' </summary>
    Dim EnemyPal(,,) As Byte = {{{&HFF, &HFF, &HFF}, {&HF, &H15, &H28}}, _
                                {{&HF, &H11, &H30}, {&HF, &H15, &H28}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H15, &H30}}, _
                                {{&HF, &H16, &H27}, {&HFF, &HFF, &HFF}}, _
                                {{&HF, &H29, &H30}, {&HFF, &HFF, &HFF}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H15, &H28}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H15, &H37}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H15, &H30}}, _
                                {{&HFF, &HFF, &HFF}, {&H37, &H27, &H7}}, _
                                {{&HF, &H15, &H30}, {&HFF, &HFF, &HFF}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H14, &H34}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H12, &H2C}}, _
                                {{&HF, &H16, &H27}, {&HFF, &HFF, &HFF}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H16, &H27}}, _
                                {{&HF, &H11, &H30}, {&HFF, &HFF, &HFF}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H15, &H27}}, _
                                {{&HF, &H0, &H30}, {&HF, &H25, &H34}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H29, &H37}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H26, &H37}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H15, &H27}}, _
                                {{&HF, &H11, &H30}, {&HFF, &HFF, &HFF}}, _
                                {{&HF, &H27, &H30}, {&HFF, &HFF, &HFF}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H11, &H31}}, _
                                {{&HF, &H16, &H27}, {&HFF, &HFF, &HFF}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H16, &H27}}, _
                                {{&HF, &H27, &H30}, {&HF, &H16, &H27}}, _
                                {{&HF, &H27, &H30}, {&HF, &H16, &H27}}, _
                                {{&HF, &H11, &H30}, {&HFF, &HFF, &HFF}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H15, &H27}}, _
                                {{&HF, &H11, &H30}, {&HF, &H15, &H28}}, _
                                {{&HF, &H26, &H30}, {&HF, &H14, &H34}}, _
                                {{&HF, &H26, &H30}, {&HFF, &HFF, &HFF}}, _
                                {{&HF, &H15, &H27}, {&HF, &H11, &H3C}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H26, &H37}}, _
                                {{&H30, &H15, &H28}, {&H27, &H29, &H19}}, _
                                {{&H24, &H15, &H5}, {&HF, &H30, &H2A}}, _
                                {{&HF, &H11, &H2C}, {&HFF, &HFF, &HFF}}, _
                                {{&HFF, &HFF, &HFF}, {&HF, &H10, &H0}}, _
                                {{&HF, &H5, &H26}, {&HFF, &HFF, &HFF}}, _
                                {{&HFF, &HFF, &HFF}, {&HFF, &HFF, &HFF}}, _
                                {{&HF, &H28, &H15}, {&HF, &H28, &H15}}, _
                                {{&HF, &H30, &H11}, {&HF, &H28, &H11}}, _
                                {{&HF, &H30, &H29}, {&HF, &H36, &H17}}, _
                                {{&HF, &H30, &H19}, {&HF, &H30, &H19}}, _
                                {{&HF, &H30, &H28}, {&HF, &H28, &H15}}, _
                                {{&H30, &H30, &H28}, {&HF, &H30, &H12}}, _
                                {{&HF, &H30, &H15}, {&HF, &H28, &H15}}, _
                                {{&HF, &H30, &H30}, {&HF, &H30, &H16}}}
#End Region

End Module
