Imports System.IO

''' <summary>
''' The rules that the jobs rest on: the .des records, the program text, the property panel and
''' the conversions in Functions.
''' </summary>
Public Class RuleTests

    Private Shared Function PlaceEveryKind(tools As ADesigner.Tools) As Control()
        ' Places one control of each kind in toolbox order, the i-th at (10i, 5i). Names therefore
        ' end in 0 to 9, and the first control sits at (0, 0).
        Return Adders(tools).Select(Function(adder, i) Place(tools, adder, 10 * i, 5 * i)).ToArray()
    End Function

    Private Shared Function Kinds(controls As IEnumerable) As String()
        Return controls.Cast(Of Control).Select(Function(c) c.GetType().Name).ToArray()
    End Function

    <Fact>
    Public Sub DesignRecordsOfEveryKindLoadBackThroughBuiled()
        Dim tools = NewTools(), file = Path.GetTempFileName()
        Dim placed = PlaceEveryKind(tools)
        ' The "|" and the "%" text here must survive the round trip.
        Surface(tools).Text = "a|b%7C"
        ' The CR inside this check box text has to be encoded in its record; otherwise the Split
        ' on CR would break that record in two and the counts below would fail.
        placed(3).Text = "x|y" & vbCrLf & "z%"
        ' Each record ends with CR, which leaves one empty string after the last one.
        Dim records = CStr(tools.GenerateDesigneCode()).Split(vbCr)
        Assert.Equal({"Form", "Button", "TextBox", "RichTextBox", "CheckBox", "Label", "PictureBox", "ComboBox",
                      "ProgressBar", "ListBox", "TrackBar", ""}, records.Select(Function(r) r.Split("|"c)(0)))
        ' The field counts differ by kind. A button record holds kind, name, text, back colour,
        ' fore colour, width, height, font size, cursor, x and y.
        Assert.Equal({6, 11, 10, 11, 9, 11, 9, 9, 5, 10, 7, 1}, records.Select(Function(r) r.Split("|"c).Length))
        Assert.Equal("Button|زر0|زر|2297دد|وووووو|60|50|8.25|عادي|0|0", records(1))
        ' The seventh placement, at (70, 35), keeps only kind, name, width and position.
        Assert.Equal("ProgressBar|شريط_تحميل7|100|70|35", records(8))

        IO.File.WriteAllText(file, String.Join(vbCr, records))
        Dim loaded = NewTools(), form = Surface(loaded)
        ' Font sizes load alike where the decimal separator is a comma.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            loaded.builed(file)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' PictureBox records come back as labels.
        Assert.Equal({"Button", "TextBox", "RichTextBox", "CheckBox", "Label", "Label", "ComboBox", "ProgressBar",
                      "ListBox", "TrackBar"}, Kinds(form.Controls))
        Assert.Equal({"a|b%7C", "x|y" & vbCrLf & "z%"}, {form.Text, form.Controls(3).Text})
        Assert.Equal(CType(placed(8), ListBox).BorderStyle, CType(form.Controls(8), ListBox).BorderStyle)
        ' Every control keeps its name, location and width through the load, including the
        ' PictureBox that comes back as a label.
        Assert.Equal(placed.Select(Function(c) c.Name & c.Location.ToString() & c.Width),
                     form.Controls.Cast(Of Control).Select(Function(c) c.Name & c.Location.ToString() & c.Width))
        Dim again = CStr(loaded.GenerateDesigneCode()).Split(vbCr)
        ' Regenerating reproduces every record except the seventh, which becomes a Label record
        ' under the same name.
        Assert.Equal(records.Where(Function(r, i) i <> 6), again.Where(Function(r, i) i <> 6))
        Assert.StartsWith("Label|صورة5|", again(6))
    End Sub

    <Fact>
    Public Sub BuiledReplacesTheLayoutSkipsUnknownRecordsAndStopsAtABadOne()
        Dim tools = NewTools(), form = Surface(tools), file = Path.GetTempFileName()
        Place(tools, tools.Adder2, 1, 1)
        ' The form record comes first, then an unknown kind, a good progress bar, a button with a
        ' bad colour, and a label after it.
        IO.File.WriteAllText(file, "Form|ن|وووووو| 300| 200|تحميل" & vbCr & "Slider|س" & vbCr & "ProgressBar|شريط|120|5|6" & vbCr &
            "Button|زر|نص|zz|وووووو|80|40|10|عادي|1|2" & vbCr & "Label|ملصق|نص|وووووو|000000|90|20|9|عادي|20|100")
        ' Loading stops at the bad button, so the label after it never appears.
        Assert.Throws(Of ArgumentException)(Sub() tools.builed(file))
        Assert.Equal({"ن", "300", "200"}, {form.Text, CStr(form.Width), CStr(form.Height)})
        Assert.Equal(Cursors.WaitCursor, form.Cursor)
        ' The button placed before the load is gone and the unknown record is skipped, so only the
        ' progress bar remains.
        Assert.Equal({"شريط"}, form.Controls.Cast(Of Control).Select(Function(c) c.Name))
    End Sub

    <Fact>
    Public Sub ProgramTextDeclaresTheWindowThenEachControlThenRunsIt()
        Dim tools = NewTools(), form = Surface(tools)
        form.Size = New Size(800, 600)
        form.BackColor = Color.White
        Place(tools, tools.Adder2, 10, 20)
        Place(tools, tools.Adder9, 30, 40)
        Place(tools, tools.Adder7, 50, 60)
        ' Lines are joined with CRLF. Each control gets a declaration, a position call and two
        ' blank lines. The window's 784 by 561 differs from the 800 by 600 Size set above.
        Assert.Equal(String.Join(vbCrLf, {
            "من_مكتبة الواجهات_الرسومية استدعاء *", "",
            form.Name & " = نافذة(الاسم = 'A++ App' , المؤشر = 'اضافة' , لون_الخلفية = 'وووووو'  , الطول = 561 , العرض = 784 )", "",
            "زر0 = زر(النص = 'زر' , لون_الخلفية = '2297دد' , المؤشر = 'عادي' , لون_الخط = 'وووووو' , العرض =  8, حجم_الخط = 8.25 , الطول =  3)",
            "زر0.تحديد_احداثي_العرض(س =  10 , ص =  20)", "", "",
            "شريط_تحميل1 = شريط_تحميل(العرض =  100)",
            "شريط_تحميل1.تحديد_احداثي_العرض(س =  30 , ص =  40)", "", "",
            "صورة2 = ملصق(لون_الخلفية = '808080' , العرض =  15 , الطول =  3 , المؤشر = 'عادي')",
            "صورة2.تحديد_احداثي_العرض(س =  50 , ص =  60)", "", "",
            form.Name & ".تشغيل_النافذة()"}), tools.GenrateArabicCode())
    End Sub

    <Fact>
    Public Sub PropertyPanelLocksWhatEachKindDoesNotStore()
        Dim tools = NewTools()
        Dim panel As New List(Of String)
        For Each control In PlaceEveryKind(tools)
            Raise(control, "OnMouseDown", Press(1, 1))
            Raise(control, "OnClick", EventArgs.Empty)
            ' Text, font size, back colour, fore colour, height, cursor.
            panel.Add(String.Concat({tools.Ok2, tools.Ok3, tools.Ok4, tools.Ok5, tools.Ok7, tools.Ok10}.Select(Function(ok) If(ok.Enabled, "+", "-"))))
        Next
        ' The CheckBox entry "+-++-+" locks font size and height, matching its nine-field record,
        ' which stores neither. The ProgressBar entry "------" locks all six fields, matching its
        ' record.
        Assert.Equal({"++++++", "++++-+", "++++++", "+-++-+", "++++++", "--+-++", "-+-+-+", "------", "-+++++", "--+--+"}, panel)
    End Sub

    <Fact>
    Public Sub ColourNamesTranslateBothWays()
        ' Each hex letter A to F maps to one Arabic letter, in either case, and digits pass
        ' through.
        Assert.Equal("وو0000", translateColorIntoArabic("#ff0000"))
        Assert.Equal("ابجدهو", translateColorIntoArabic("#ABCDEF"))
        Assert.Equal("#abcdef", translateColorIntoHtml("ابجدهو"))
        ' The reverse gives lowercase with "#", whether or not the input starts with "#".
        Assert.Equal("#ff0000", translateColorIntoHtml("#وو0000"))
        ' GetHexColor drops the alpha, 128 here, and writes uppercase digits. HexToColor gives an
        ' opaque colour.
        Assert.Equal("#2297DD", GetHexColor(Color.FromArgb(128, 34, 151, 221)))
        Assert.Equal(Color.FromArgb(34, 151, 221).ToArgb(), HexToColor("#2297dd").ToArgb())
    End Sub

    <Fact>
    Public Sub HexToColorRejectsMalformedColours()
        ' A wrong length or a missing "#" raises ArgumentException, while non-hex digits raise
        ' FormatException.
        Assert.Throws(Of ArgumentException)(Sub() HexToColor("#2297d"))
        Assert.Throws(Of ArgumentException)(Sub() HexToColor("x2297dd"))
        Assert.Throws(Of FormatException)(Sub() HexToColor("#gg97dd"))
    End Sub

    <Fact>
    Public Sub CursorNamesTranslateAndUnknownOnesFallBack()
        ' Hand has no Arabic name of its own and reads as the default one, so the translation is
        ' not a round trip for it.
        Assert.Equal({"عادي", "تحميل", "اضافة", "تحريك", "عادي"},
                     {Cursors.Default, Cursors.WaitCursor, Cursors.Cross, Cursors.SizeAll, Cursors.Hand}.Select(Function(c) CStr(translateCurserIntoArabic(c))))
        ' An unknown name or an empty one falls back to Default.
        Assert.Equal({Cursors.Default, Cursors.WaitCursor, Cursors.Cross, Cursors.SizeAll, Cursors.Default, Cursors.Default},
                     {"عادي", "تحميل", "اضافة", "تحريك", "قلب", ""}.Select(Function(n) CType(translateCurserIntoVB(n), Cursor)))
    End Sub

    <Fact>
    Public Sub SizesConvertToCharacterUnitsByBand()
        ' The conversion steps by bands: 90.5 and 95 both give 14, and 60 gives 8.
        Assert.Equal({8.0, 10, 11, 14, 14, 17, 20, 22, 27, 30, 39},
                     {60, 68, 80, 90.5, 95, 110, 125, 140, 170, 190, 240}.Select(Function(w) ConvertWidthIntoTkinterSystem(w)))
        ' A height of 99 gives 6, and 200 gives 15.
        Assert.Equal({6.0, 15}, {99, 200}.Select(Function(h) CDbl(ConvertHeightIntoTkinterSystem(h))))
    End Sub
End Class
