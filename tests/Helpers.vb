' Forms under Mono must not be made on several threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers
    ''' <summary>
    ''' A made-up image of 262,160 bytes laid out as the default tables expect. The rock table
    ''' (&amp;H28210/&amp;H28010) points addresses 0-4 at the sprites below, the enemy table's
    ''' address 1 at sprite 0, and the shape tables (&amp;H28510/&amp;H28410) shapes 0-1;
    ''' &amp;H28520/&amp;H28420 is a second shape table.
    ''' </summary>
    Function MakeImage() As Byte()
        Dim b(262159) As Byte
        b(&H1010) = &H80 : b(&H101F) = &H1      ' tile 0: colour 1 top left, colour 2 bottom right
        b(&H9718) = &H80                         ' enemy 1's pattern line 12, colour 2
        b(&HD010) = &H80 : b(&H35675) = &H10     ' entry 48's line 9 at &HD010
        b(&H2018) = &H80 : b(&H3567D) = &HA0     ' entry 56's line 9 at &H2010, colour 2
        Put(b, &H3D310, &H2C, &H11, &H30)        ' palettes at RPalAdr + 1, + 5, + 37
        Put(b, &H3D314, &H16, &H17, &H18)
        Put(b, &H3D334, &H21, &H22, &H23)
        Put(b, &H28210, &H10, &H10, &H10, &H10, &H10)
        Put(b, &H28010, &H0, &H10, &H20, &H30, &H40)
        b(&H28311) = &H10
        Put(b, &H21010, 1, 0, &H0, 0)            ' sprite 0: tile 0 at 0, 0
        Put(b, &H21020, 3, 1, &H0, &H40, &H0, &H81, &H1, 0)
        Put(b, &H21030, 1, 0, &HC0, 2)
        Put(b, &H21040, 1, 0, &H90, 0)
        Put(b, &H21050, 1, 0, &HA0, 0)
        Put(b, &H28510, &H20, &H20) : Put(b, &H28410, &H0, &H10)
        Put(b, &H22022, &H0, &HF8, &HF8, &H0, &H0, &HF8)    ' shape 1: Y, X of three tiles
        b(&H28520) = &H20 : b(&H28420) = &H30 : b(&H22043) = &HF8
        Return b
    End Function

    Sub Put(ByVal b() As Byte, ByVal adr As Integer, ByVal ParamArray values() As Integer)
        For i As Integer = 0 To values.Length - 1
            b(adr + i) = values(i)
        Next
    End Sub

    ''' <summary>Sets the saved addresses to their defaults (Mono's Reset keeps the saved file's).</summary>
    Sub DefaultSettings()
        For Each p As Configuration.SettingsProperty In My.Settings.Properties
            My.Settings(p.Name) = CInt(p.DefaultValue)
        Next
    End Sub

    ''' <summary>A shown Form1 with the default settings, as at a first start.</summary>
    Function NewForm() As Form1
        DefaultSettings()
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    ''' <summary>Goes through 開く and its dialog, as a user does.</summary>
    Sub Open(ByVal f As Form1, ByVal image() As Byte)
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".nes")
        IO.File.WriteAllBytes(path, image)
        f.od.FileName = path
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms
                                   If d IsNot f AndAlso d.AcceptButton IsNot Nothing Then
                                       t.Stop()
                                       CType(d.AcceptButton, Button).PerformClick()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        f.Button1.PerformClick()
        t.Dispose()
        IO.File.Delete(path)
    End Sub

    ''' <summary>Types text into a box and presses Enter there.</summary>
    Sub Enter(ByVal box As Control, Optional ByVal text As String = Nothing)
        If text IsNot Nothing Then box.Text = text
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(box, New Object() {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>The colour of sprite dot (x, y), counted from the picture's centre.</summary>
    Function Dot(ByVal f As Form1, ByVal x As Integer, ByVal y As Integer, Optional ByVal size As Integer = 4) As Integer
        Dim img As Bitmap = f.pic.Image
        Return img.GetPixel(img.Width \ 2 + x * size, img.Height \ 2 + y * size).ToArgb()
    End Function

    ''' <summary>Colour i of the palette resource.</summary>
    Function Nes(ByVal i As Integer) As Integer
        Dim p() As Byte = My.Resources.nes
        Return Color.FromArgb(p(i * 3), p(i * 3 + 1), p(i * 3 + 2)).ToArgb()
    End Function
End Module
