Public Class Form1Tests
    ' The start: My.Application opens Form1, designer-disabled controls stay so, and the
    ' address fields come from the saved settings (closing writes them back unchanged).
    <Fact>
    Sub StartOpensForm1WithSavedAddresses()
        DefaultSettings()
        My.Settings.RAdrup = &H28220
        Dim shown As Form1 = Nothing, disabled As Boolean
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               shown = Application.OpenForms.OfType(Of Form1)().LastOrDefault()
                               If shown Is Nothing Then Return
                               t.Stop()
                               disabled = Not (shown.cmSpr.Enabled Or shown.txAdr.Enabled Or shown.txPt1.Enabled Or shown.TextBox1.Enabled Or shown.txRPalAdr.Enabled)
                               shown.Close()
                           End Sub
        t.Start()
        My.MyProject.Application.Run(New String() {})
        Assert.NotNull(shown)
        Assert.True(disabled)
        Assert.Equal(&H28220, My.Settings.RAdrup)
    End Sub

    <Fact>
    Sub OpenLoadsTheFileAndDrawsTheLastEntry()
        DefaultSettings()
        My.Settings.RPalAdr = &H3D313
        Dim f As New Form1
        f.Show()
        Open(f, MakeImage())
        Assert.True(f.cmSpr.Enabled And f.pic.Enabled And f.txPt6.Enabled And f.txSAdrdw.Enabled And f.TextBox16.Enabled)
        Assert.Equal(59, f.cmSpr.SelectedIndex)
        Assert.Equal(262160, f.buf.Length)
        Assert.Equal("16", f.TextBox2.Text)
        Assert.Equal(Nes(&H16), Dot(f, 0, 0))
        Assert.Equal(Nes(&H17), Dot(f, 7, 7))
        Assert.Equal(Nes(0), Dot(f, 1, 0))
        Assert.Equal("3D313", f.txRPalAdr.Text)
        Assert.Equal("28010", f.txRAdrdw.Text)
        f.Close()
    End Sub

    ' Flips by attribute bits &H80 and &H40, signed offsets, the palette row of the
    ' attribute, and colour 0 left transparent by a later tile.
    <Fact>
    Sub DrawFlipsOffsetsAndTransparency()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        Enter(f.txAdr, "01")
        Assert.Equal(Nes(&H2C), Dot(f, -1, 0))
        Assert.Equal(Nes(&H11), Dot(f, -8, 7))
        Assert.Equal(Nes(0), Dot(f, -8, 0))
        Assert.Equal(Nes(&HF), Dot(f, 0, -1))
        Assert.Equal(Nes(&H20), Dot(f, 7, -8))
        Assert.Equal(Nes(0), Dot(f, 0, 0))
        f.Close()
    End Sub

    <Fact>
    Sub ChoosingAnEnemyLoadsItsPatternsAndPalettes()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        Enter(f.txAdr, "02")
        f.cmSpr.SelectedIndex = 1
        Assert.Equal("9710", f.txPt3.Text)
        Assert.Equal({"F", "11", "30", "F", "15", "28"}, {f.TextBox10.Text, f.TextBox11.Text, f.TextBox12.Text, f.TextBox14.Text, f.TextBox15.Text, f.TextBox16.Text})
        Assert.Equal(Nes(&H11), Dot(f, 0, 0))
        ' Pressing Enter in a palette box keeps those colours where they were.
        Enter(f.TextBox1)
        Assert.Equal(Nes(&H11), Dot(f, 0, 0))
        f.Close()
    End Sub

    ' Entries 48-55 and 56-58 take pattern line 9 from their bank tables and palette row 0
    ' from their block past RPalAdr.
    <Theory>
    <InlineData(48, "16", &H16)>
    <InlineData(56, "21", &H22)>
    Sub ChoosingAWeaponOrItemLoadsLine9(ByVal entry As Integer, ByVal box As String, ByVal colour As Integer)
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        Enter(f.txAdr, "03")
        f.cmSpr.SelectedIndex = entry
        Assert.Equal(box, f.TextBox2.Text)
        Assert.Equal(Nes(colour), Dot(f, 0, 0))
        f.Close()
    End Sub

    <Fact>
    Sub AddressDrawsFromTheChosenTable()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        f.rdEnemy.Checked = True
        Enter(f.txAdr, "01")
        Assert.Equal(Nes(&H2C), Dot(f, 0, 0))
        f.rdRock.Checked = True
        Enter(f.txAdr, "01")
        Assert.Equal(Nes(0), Dot(f, 0, 0))
        ' A number whose table entry is past the file's end is not kept, so a resize still draws.
        Enter(f.txRAdrup, "3FFF0")
        Enter(f.txAdr, "FF")
        f.Width += 40
        Assert.Equal(f.pic.Width, f.pic.Image.Width)
        f.Close()
    End Sub

    ' Bad hex leaves the old picture; in the palette, cells before the bad one take effect.
    <Fact>
    Sub BadHexKeepsThePicture()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        Dim before As Image = f.pic.Image
        Enter(f.txAdr, "G1")
        Enter(f.txPt1, "XYZ")
        f.TextBox2.Text = "16"
        Enter(f.TextBox3, "ZZ")
        Assert.Same(before, f.pic.Image)
        Enter(f.txAdr, "00")
        Assert.Equal(Nes(&H16), Dot(f, 0, 0))
        f.Close()
    End Sub

    <Fact>
    Sub PatternBoxesReloadLines10To15()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        Enter(f.txAdr, "04")
        Assert.Equal(Nes(0), Dot(f, 0, 0))
        Enter(f.txPt6, "1010")
        Assert.Equal(Nes(0), Dot(f, 0, 0))
        Enter(f.txPt1, "1010")
        Assert.Equal(Nes(&H2C), Dot(f, 0, 0))
        f.Close()
    End Sub

    <Fact>
    Sub AddressTablesTakeTheBoxes()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        Enter(f.txAdr, "01")
        f.txRAdrup.Text = "28310"
        Enter(f.txRAdrdw, "28110")
        Assert.Equal(Nes(&H2C), Dot(f, 0, 0))
        f.rdEnemy.Checked = True
        f.txEAdrup.Text = "28210"
        Enter(f.txEAdrdw, "28010")
        Assert.Equal(Nes(&H2C), Dot(f, -1, 0))
        f.rdRock.Checked = True
        f.txSAdrup.Text = "28520"
        Enter(f.txSAdrdw, "28420")
        Assert.Equal(Nes(0), Dot(f, 0, 0))
        Assert.Equal(Nes(&H2C), Dot(f, -8, 0))
        ' A table outside the file is not kept, so a resize still draws.
        Enter(f.txSAdrup, "FFFFF")
        f.Width += 40
        Assert.Equal(Nes(&H2C), Dot(f, -8, 0))
        f.Close()
    End Sub

    <Fact>
    Sub PaletteBoxesSetThePalette()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        Enter(f.TextBox2, "16")
        Assert.Equal(Nes(&H16), Dot(f, 0, 0))
        f.Close()
    End Sub

    <Fact>
    Sub PaletteAddressIsUsedNextAndSaved()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        Enter(f.txRPalAdr, "3D313")
        Assert.Equal("2C", f.TextBox2.Text)
        f.cmSpr.SelectedIndex = 0
        f.cmSpr.SelectedIndex = 59
        Assert.Equal("16", f.TextBox2.Text)
        f.Close()
        Assert.Equal(&H3D313, My.Settings.RPalAdr)
    End Sub

    Private Sub Wheel(ByVal f As Form1, ByVal delta As Integer)
        GetType(Control).GetMethod("OnMouseWheel", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(f, New Object() {New MouseEventArgs(MouseButtons.None, 0, 10, 10, delta)})
    End Sub

    ' The wheel changes the dot size, never below 1; a resize redraws once a file is open.
    <Fact>
    Sub WheelZoomsAndResizeRedraws()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        Wheel(f, 120)
        Assert.Equal(Nes(&H2C), Dot(f, 1, 0))
        For i As Integer = 1 To 6
            Wheel(f, -120)
        Next
        Assert.Equal(Nes(&H2C), Dot(f, 0, 0, 1))
        Assert.Equal(Nes(0), Dot(f, 1, 0, 1))
        Assert.Equal(Nes(&H11), Dot(f, 7, 7, 1))
        Dim before As Image = f.pic.Image
        f.Width += 40
        Assert.NotSame(before, f.pic.Image)
        Assert.Equal(f.pic.Width, f.pic.Image.Width)
        f.Close()
    End Sub

    <Fact>
    Sub ClosingSavesTheAddressesForTheNextStart()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        f.txSAdrup.Text = "28520"
        Enter(f.txSAdrdw, "28420")
        f.Close()
        My.Settings.Reload()
        Assert.Equal(&H28520, My.Settings.SAdrup)
        Dim g As New Form1
        g.Show()
        Open(g, MakeImage())
        Assert.Equal("28420", g.txSAdrdw.Text)
        Assert.Equal(Nes(&H2C), Dot(g, -8, 0))
        g.Close()
    End Sub

    ' The default button sets the fields too, so closing does not save the old ones.
    <Fact>
    Sub DefaultButtonResetsFieldsAndBoxesBeforeAnyFile()
        DefaultSettings()
        My.Settings.RAdrup = &H28220
        My.Settings.RPalAdr = &H3D313
        Dim f As New Form1
        f.Show()
        f.txRPalAdr.Text = "1"
        f.btn_setDefault.PerformClick()
        Assert.Equal("3D30F", f.txRPalAdr.Text)
        f.Close()
        Assert.Equal(&H28210, My.Settings.RAdrup)
        Assert.Equal(&H3D30F, My.Settings.RPalAdr)
    End Sub

    ' The second file's picture is shown, though the last entry is already selected.
    <Fact>
    Sub SecondOpenShowsTheSecondFile()
        Dim f As Form1 = NewForm()
        Open(f, MakeImage())
        Dim second() As Byte = MakeImage()
        second(&H1010) = &H40
        second(&H3D310) = &H16
        Open(f, second)
        Assert.Equal("16", f.TextBox2.Text)
        Assert.Equal(Nes(0), Dot(f, 0, 0))
        Assert.Equal(Nes(&H16), Dot(f, 1, 0))
        f.Close()
    End Sub

    ' A wheel turn before a file is open does not call Draw on no data.
    <Fact>
    Sub WheelBeforeOpenDoesNotDraw()
        Dim f As Form1 = NewForm()
        Wheel(f, -120)
        Wheel(f, 120)
        Assert.Null(f.pic.Image)
        f.Close()
    End Sub
End Class
