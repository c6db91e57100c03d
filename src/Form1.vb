''' <summary>
''' Shows a sprite built from pieces stored in a binary file opened from disk, and lets the user
''' change table addresses, tile sources and colors and see it redrawn. Opening a file fills buf and
''' selects the last cmSpr entry. That entry's handler copies 256-byte blocks into the lines of
''' pTable, fills palette rows and calls Draw. Draw finds a piece list and an offset list through
''' paired high/low byte tables, then paints each 8x8 two-plane tile from pTable around the
''' picture's center, scaled by dotSize. Each text box handler parses hex on Enter, updates its
''' field and redraws, and the seven address fields persist through My.Settings when the form
''' closes.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Each up/down pair holds the high and low bytes of pointers: the R and E pairs are indexed by
    ''' address, the S pair by the figure byte.
    ''' </summary>
    Private RAdrup As Int32 = My.Settings.RAdrup
    Private RAdrdw As Int32 = My.Settings.RAdrdw
    Private EAdrup As Int32 = My.Settings.EAdrup
    Private EAdrdw As Int32 = My.Settings.EAdrdw
    Private SAdrup As Int32 = My.Settings.SAdrup
    Private SAdrdw As Int32 = My.Settings.SAdrdw
    Private RPalAdr As Int32 = My.Settings.RPalAdr

    ''' <summary>
    ''' Screen pixels per tile pixel; the mouse wheel keeps it at 1 or more.
    ''' </summary>
    Private dotSize As Integer = 4
    Private graph As Bitmap
    Public buf() As Byte
    Private pTable() As Byte
    ''' <summary>
    ''' Index into the R or E pointer tables, set from txAdr.
    ''' </summary>
    Private address As Integer
    ''' <summary>
    ''' Holds four rows of four color indexes into the nes resource. Draw picks the row from the low
    ''' two attribute bits and never paints column 0.
    ''' </summary>
    Private Palette(,) As Byte = New Byte(3, 3) _
    {{&H0, &HF, &H2C, &H11}, _
     {&H0, &HF, &H20, &H38}, _
     {0, 0, 0, 0}, _
     {0, 0, 0, 0}}

    Public Sub New()
        InitializeComponent()
        pTable = New Byte(&H1000) {}
    End Sub

    'スプライト設定
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If od.ShowDialog() = DialogResult.OK Then
            Dim fs As New System.IO.FileStream(od.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            ' buf holds the whole file, so every fixed offset in this form indexes straight into
            ' it.
            ReDim buf(fs.Length - 1)
            fs.Read(buf, 0, buf.Length)
            fs.Close()

            'コントロールの設定
            Dim cnt As Control
            ' Me.Controls lists only top-level controls, so the children of each group and panel
            ' are enabled in their own loops.
            For Each cnt In Me.Controls
                cnt.Enabled = True
            Next
            For Each cnt In grPt.Controls
                cnt.Enabled = True
            Next
            For Each cnt In grRAdr.Controls
                cnt.Enabled = True
            Next
            For Each cnt In grEAdr.Controls
                cnt.Enabled = True
            Next
            For Each cnt In grSAdr.Controls
                cnt.Enabled = True
            Next
            For Each cnt In pnPal.Controls
                cnt.Enabled = True
            Next
            ' Selecting the last entry raises SelectedIndexChanged, which loads pattern lines and
            ' draws. When it is already selected nothing is raised, so the handler is called.
            If cmSpr.SelectedIndex = cmSpr.Items.Count - 1 Then cmSpr_SelectedIndexChanged(cmSpr, EventArgs.Empty)
            cmSpr.SelectedIndex = cmSpr.Items.Count - 1

            '初期設定
            ShowAddresses()

        End If
    End Sub

    Private Sub ShowAddresses()
        ' Hex writes bare uppercase digits, the same form the KeyPress handlers parse back with
        ' base 16.
        txRAdrup.Text = Hex(RAdrup)
        txRAdrdw.Text = Hex(RAdrdw)
        txEAdrup.Text = Hex(EAdrup)
        txEAdrdw.Text = Hex(EAdrdw)
        txSAdrup.Text = Hex(SAdrup)
        txSAdrdw.Text = Hex(SAdrdw)
        txRPalAdr.Text = Hex(RPalAdr)
    End Sub
    'アドレス入力
    Private Sub txAdr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAdr.KeyPress
        If e.KeyChar = ChrW(13) Then
            ' Bad hex input, or an index outside the file during Draw, is swallowed and the old
            ' address and picture stay.
            Dim oldAddress As Integer = address
            Try
                address = Convert.ToInt32(txAdr.Text, 16)
                Draw()
            Catch ex As Exception
                address = oldAddress
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The index wraps to 0-63 and selects three consecutive bytes passed as red, green and blue.
    ''' For example, &amp;H2C = 44 reads bytes 132, 133 and 134. Callers dispose the brush.
    ''' </summary>
    Private Function GetBrush(ByVal i As Integer) As SolidBrush
        Dim ii As Integer = i Mod 64
        Return New SolidBrush(Color.FromArgb(My.Resources.nes(ii * 3), My.Resources.nes(ii * 3 + 1), My.Resources.nes(ii * 3 + 2)))
    End Function

    Private Sub Draw()
        ' A new bitmap is sized from pic on every call, so zoom and resize take effect. Its
        ' background is nes color 0, not a palette entry.
        graph = New Bitmap(pic.Width, pic.Height)
        Dim g As Graphics = Graphics.FromImage(graph)
        Using back As SolidBrush = GetBrush(0)
            g.FillRectangle(back, 0, 0, pic.Width, pic.Height)
        End Using

        '描画準備
        Dim APointer As Integer
        Dim lowByte As Byte = 0, hiByte As Byte = 0, BitAnd() As Byte = New Byte(7) {1, 2, 4, 8, 16, 32, 64, 128}, Data As Byte
        Dim X8 As SByte, Y8 As SByte
        Dim Pattern As Integer
        Dim figure As Byte, figAdr As Integer

        ' The pointer is the high byte * &H100 + the low byte + &H20010. For example, high &H12
        ' and low &H34 give &H21244. rdRock chooses the R or E pair.
        If rdRock.Checked Then
            APointer = &H20010 + buf(RAdrup + address) * &H100 + buf(RAdrdw + address)
        Else
            APointer = &H20010 + buf(EAdrup + address) * &H100 + buf(EAdrdw + address)
        End If
        ' Byte 0 of the entry is the piece count and byte 1 selects the offset list through the S
        ' tables. Tile and attribute byte pairs follow from byte 2.
        figure = buf(APointer + 1)
        figAdr = &H20010 + buf(SAdrup + figure) * &H100 + buf(SAdrdw + figure)
        ' count runs 2, 4, ... up to twice the piece count, so a count of 3 gives 2, 4 and 6, and
        ' a count of 0 draws nothing. The same count indexes the piece pair and the Y/X offset
        ' pair.
        For count As Integer = &H2 To buf(APointer) * 2 Step 2
            ' Every piece starts from the center of pic and is then shifted by its own offset.
            Dim startPointX As Integer = pic.Width \ 2, startPointY As Integer = pic.Height \ 2

            ' Offsets are signed bytes. &HF8 (248) becomes -8, which at dotSize 4 moves the piece
            ' 32 screen pixels up or left.
            If buf(figAdr + count) > 127 Then
                Y8 = buf(figAdr + count) - 256
            Else
                Y8 = buf(figAdr + count)
            End If
            If buf(figAdr + count + 1) > 127 Then
                X8 = buf(figAdr + count + 1) - 256
            Else
                X8 = buf(figAdr + count + 1)
            End If

            ' A tile takes 16 bytes: the low plane in bytes 0-7 and the high plane in bytes 8-15,
            ' so row j reads bytes j and j+8.
            Pattern = buf(APointer + count) * &H10
            ' Attribute bits: the low two select the palette row, &H80 reverses the row order and
            ' &H40 reads bits from bit 0 upward instead of from bit 7, which mirrors the tile.
            Dim attr As Byte = buf(APointer + count + 1) And 3
            For j As Integer = 0 To 7
                If (buf(APointer + count + 1) And &H80) Then
                    lowByte = pTable(Pattern + (7 - j))
                    hiByte = pTable(Pattern + (7 - j) + 8)
                Else
                    lowByte = pTable(Pattern + j)
                    hiByte = pTable(Pattern + j + 8)
                End If
                For k As Integer = 0 To 7
                    ' The pixel value 0-3 takes one bit from each plane. Value 0 is skipped, so
                    ' the background or earlier pieces show through.
                    Data = 0
                    If (buf(APointer + count + 1) And &H40) Then
                        If (lowByte And BitAnd(k)) Then
                            Data += 1
                        End If
                        If (hiByte And BitAnd(k)) Then
                            Data += 2
                        End If
                    Else
                        If (lowByte And BitAnd(7 - k)) Then
                            Data += 1
                        End If
                        If (hiByte And BitAnd(7 - k)) Then
                            Data += 2
                        End If
                    End If
                    If Data Then
                        Using brush As SolidBrush = GetBrush(Palette(attr, Data))
                            ' The pixel lands at its running position plus the piece offset scaled
                            ' by dotSize.
                            g.FillRectangle(brush, startPointX + X8 * dotSize, startPointY + Y8 * dotSize, dotSize, dotSize)
                        End Using
                    End If
                    startPointX += dotSize
                Next
                ' After 8 pixels, X is rewound to the row start and Y moves down one row.
                startPointX -= 8 * dotSize
                startPointY += dotSize
            Next
        Next
        g.Dispose()
        ' The last picture is freed once the new one is shown.
        Dim oldImage As Image = pic.Image
        pic.Image = graph
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    Private Sub SetPTable(ByVal line As Integer, ByVal adr As Integer)
        For i As Integer = 0 To &HFF
            pTable(line * &H100 + i) = buf(adr + i)
        Next
        If line >= 10 Then
            grPt.Controls(line - 10).Text = Hex(adr)
        End If
    End Sub

    Private Sub cmSpr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmSpr.SelectedIndexChanged
        Select Case cmSpr.SelectedIndex
            Case 59
                'ロックマン
                For i As Integer = 0 To 8
                    SetPTable(i, &H1010 + &H100 * i)
                Next
                For i As Integer = 1 To 3
                    Palette(0, i) = buf(RPalAdr + i)
                    pnPal.Controls(i).Text = Hex(buf(RPalAdr + i))
                Next
            Case &H30, &H31, &H32, &H33, &H34, &H35, &H36, &H37
                ' Entry 48 reads byte &H35675; a value of &H05 gives &H500 + &HC000 + 16 = &HC510.
                ' Its colors come from RPalAdr + 4 + 1..3.
                SetPTable(9, buf(&H35674 + (cmSpr.SelectedIndex - 47)) * &H100 + &HC000 + 16)
                For i As Integer = 1 To 3
                    Palette(0, i) = buf(RPalAdr + i + ((cmSpr.SelectedIndex - 47) * 4))
                    pnPal.Controls(i).Text = Hex(buf(RPalAdr + i + ((cmSpr.SelectedIndex - 47) * 4)))
                Next
            Case &H38, &H39, &H3A
                'アイテム1、2、3
                SetPTable(9, buf(&H3567D + (cmSpr.SelectedIndex - 56)) * &H100 + 16 - &H8000)
                For i As Integer = 1 To 3
                    ' These entries keep counting from 47, so entry 56 takes its colors from
                    ' RPalAdr + 36 + 1..3.
                    Palette(0, i) = buf(RPalAdr + i + ((cmSpr.SelectedIndex - 47) * 4))
                    pnPal.Controls(i).Text = Hex(buf(RPalAdr + i + ((cmSpr.SelectedIndex - 47) * 4)))
                Next
            Case Else
                Enemies.Index = cmSpr.SelectedIndex
                Dim enaddr(5) As Integer
                Dim enemyGraph() As UInt16 = Enemies.Graph
                For i As Integer = 0 To 5
                    ' Zero entries leave enaddr at 0, and the loop below skips them, so those
                    ' pTable lines keep their earlier tiles.
                    If Not enemyGraph(i) = 0 Then
                        ' The high byte minus &H8000 plus the low byte times &H4000: &H9203 gives
                        ' &H1200 + &HC000 = &HD200, and SetPTable's caller then adds &H10.
                        enaddr(i) = (enemyGraph(i) And &HFF00) - &H8000 + ((enemyGraph(i) And &HFF) * &H4000)
                    End If
                Next
                For i As Integer = 10 To 15
                    If Not enaddr(i - 10) = 0 Then
                        SetPTable(i, enaddr(i - 10) + &H10)
                    End If
                Next
                For i As Integer = 0 To 2
                    ' Enemy colors fill rows 2 and 3, and pnPal boxes 9-11 and 13-15 show them,
                    ' matching the row*4+column order that TextBox_KeyPress reads.
                    Palette(2, i + 1) = Enemies.Palette(0, i)
                    Palette(3, i + 1) = Enemies.Palette(1, i)
                    pnPal.Controls(9 + i).Text = Hex(Enemies.Palette(0, i))
                    pnPal.Controls(13 + i).Text = Hex(Enemies.Palette(1, i))
                Next
        End Select

        Draw()
    End Sub

    Private Sub txPt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPt1.KeyPress, txPt2.KeyPress, txPt3.KeyPress, txPt4.KeyPress, txPt5.KeyPress, txPt6.KeyPress
        Dim adr As Integer = 0
        If e.KeyChar = ChrW(13) Then
            Try
                For i As Integer = 0 To 5
                    ' All six grPt boxes are parsed again, not only the one that got Enter. If one
                    ' fails, lines from earlier boxes stay loaded and no redraw happens.
                    adr = Convert.ToInt32(grPt.Controls(i).Text, 16)
                    SetPTable(i + 10, adr)
                Next
                Draw()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub txRAdrup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txRAdrup.KeyPress, txRAdrdw.KeyPress
        If e.KeyChar = ChrW(13) Then
            ' A bad hex pair, or one that points outside the file, is dropped: the old pair stays.
            Dim oldUp As Integer = RAdrup, oldDw As Integer = RAdrdw
            Try
                RAdrup = Convert.ToInt32(txRAdrup.Text, 16)
                RAdrdw = Convert.ToInt32(txRAdrdw.Text, 16)
                Draw()
            Catch ex As Exception
                RAdrup = oldUp
                RAdrdw = oldDw
            End Try
        End If
    End Sub

    Private Sub txEAdrup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txEAdrup.KeyPress, txEAdrdw.KeyPress
        If e.KeyChar = ChrW(13) Then
            ' A failed parse or draw restores the previous E pair.
            Dim oldUp As Integer = EAdrup, oldDw As Integer = EAdrdw
            Try
                EAdrup = Convert.ToInt32(txEAdrup.Text, 16)
                EAdrdw = Convert.ToInt32(txEAdrdw.Text, 16)
                Draw()
            Catch ex As Exception
                EAdrup = oldUp
                EAdrdw = oldDw
            End Try
        End If
    End Sub

    Private Sub txSAdrup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSAdrup.KeyPress, txSAdrdw.KeyPress
        If e.KeyChar = ChrW(13) Then
            ' The S pair is indexed by the figure byte read in Draw, not by address.
            Dim oldUp As Integer = SAdrup, oldDw As Integer = SAdrdw
            Try
                SAdrup = Convert.ToInt32(txSAdrup.Text, 16)
                SAdrdw = Convert.ToInt32(txSAdrdw.Text, 16)
                Draw()
            Catch ex As Exception
                SAdrup = oldUp
                SAdrdw = oldDw
            End Try
        End If
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress, TextBox3.KeyPress, TextBox4.KeyPress, TextBox5.KeyPress, TextBox6.KeyPress, TextBox7.KeyPress, TextBox8.KeyPress, TextBox9.KeyPress, TextBox10.KeyPress, TextBox11.KeyPress, TextBox12.KeyPress, TextBox13.KeyPress, TextBox14.KeyPress, TextBox15.KeyPress, TextBox16.KeyPress
        If e.KeyChar = ChrW(13) Then
            Try
                For i As Integer = 0 To 15
                    ' Box i fills row i \ 4 and column i Mod 4. Convert.ToByte rejects values
                    ' above FF, and boxes before a bad one are already applied.
                    Palette(i \ 4, i Mod 4) = Convert.ToByte(pnPal.Controls(i).Text, 16)
                Next
                Draw()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub txRPalAdr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txRPalAdr.KeyPress
        If e.KeyChar = ChrW(13) Then
            Try
                ' Palette rows are read from RPalAdr only when the cmSpr selection changes, so
                ' this redraw still uses the old colors.
                RPalAdr = Convert.ToInt32(CType(sender, Control).Text, 16)
                Draw()
            Catch ex As Exception
            End Try
        End If
    End Sub


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The field initializers read these values back on the next start.
        With My.Settings
            .RAdrup = RAdrup
            .RAdrdw = RAdrdw
            .EAdrup = EAdrup
            .EAdrdw = EAdrdw
            .SAdrup = SAdrup
            .SAdrdw = SAdrdw
            .RPalAdr = RPalAdr
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' The fields change here but nothing is redrawn until the next Draw.
    ''' </summary>
    Private Sub btn_setDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_setDefault.Click
        With My.Settings
            .RAdrup = &H28210
            .RAdrdw = &H28010
            .EAdrup = &H28310
            .EAdrdw = &H28110
            .SAdrup = &H28510
            .SAdrdw = &H28410
            .RPalAdr = &H3D30F
            ' Draw reads the fields and closing saves them, so they take the defaults too.
            RAdrup = .RAdrup
            RAdrdw = .RAdrdw
            EAdrup = .EAdrup
            EAdrdw = .EAdrdw
            SAdrup = .SAdrup
            SAdrdw = .SAdrdw
            RPalAdr = .RPalAdr
        End With
        ShowAddresses()
    End Sub

    Private Sub Form1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseWheel
        ' Scrolling down shrinks dotSize to a floor of 1, and scrolling up grows it with no limit.
        ' Draw needs buf, so nothing is drawn before a file is opened.
        If e.Delta < 0 Then
            dotSize -= 1
            If dotSize <= 0 Then
                dotSize = 1
            End If
            If buf IsNot Nothing Then Draw()
        Else
            dotSize += 1
            If buf IsNot Nothing Then Draw()
        End If
    End Sub

    ''' <summary>
    ''' Draw sizes the bitmap and centers the pieces from pic's current size.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If buf IsNot Nothing Then
            Draw()
        End If
    End Sub
End Class
