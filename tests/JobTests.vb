Imports System.IO

''' <summary>
''' One test for each job of the designer, through its own handlers as the program joins them.
''' </summary>
Public Class JobTests

    Private Shared Function NewFile(extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & extension)
    End Function

    ''' <summary>
    ''' Climbs from the test assembly's folder, one parent at a time, until a folder holding "stubs"
    ''' is found. TrimEnd drops a trailing slash first, because GetDirectoryName of a path ending in
    ''' "/" returns that same folder and the loop would not climb.
    ''' </summary>
    Private Shared Function Stubs() As String
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(folder, "stubs"))
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        Return Path.Combine(folder, "stubs")
    End Function

    <Fact>
    Public Sub StartShowsTheSurfaceAndClosingItEndsTheProgram()
        ' CodeBase is a file URI, so Uri.LocalPath turns it into a plain path, and the quotes keep
        ' any spaces in it as one argument to mono. The working directory is the stubs folder.
        Dim start As New ProcessStartInfo("mono", """" & New Uri(GetType(ADesigner.Tools).Assembly.CodeBase).LocalPath & """") With {
            .WorkingDirectory = Stubs(), .UseShellExecute = False}
        Dim program = Process.Start(start)
        Try
            Dim waited = Stopwatch.StartNew()
            ' CloseWindow keeps returning False until a window with this title appears, so this
            ' polls every 200 ms. It fails if the program exits first or 60 seconds pass. Once it
            ' returns True the close request has been sent, and the program must then end with
            ' code 0 within 20 seconds.
            Do Until CloseWindow("A++ App")
                Assert.False(program.HasExited OrElse waited.Elapsed.TotalSeconds > 60, "the surface did not show")
                Threading.Thread.Sleep(200)
            Loop
            Assert.True(program.WaitForExit(20000), "closing the surface did not end the program")
            Assert.Equal(0, program.ExitCode)
        Finally
            ' Kills the child only if it is still running, so a failed assertion never leaves it
            ' behind.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub TheSplashFollowsTheLeftButton()
        Dim tools = NewTools()
        tools.Location = New Point(300, 300)
        Cursor.Position = New Point(123, 45)
        ' A left press on bootPict notes where the pointer was. Moves are then measured from that
        ' grab point against the starting location of (300, 300).
        Raise(tools.bootPict, "OnMouseDown", Press(5, 5))
        Dim grabbed = Control.MousePosition
        Cursor.Position = New Point(133, 65)
        ' A move with no button held must not shift the window.
        Raise(tools.bootPict, "OnMouseMove", Press(15, 25, MouseButtons.None))
        Assert.Equal(New Point(300, 300), tools.Location)
        Raise(tools.bootPict, "OnMouseMove", Press(15, 25))
        ' The expected point uses the pointer positions read back, not the ones set. With (123,
        ' 45) and then (133, 65), the window ends at (310, 320).
        Assert.Equal(New Point(300 + Control.MousePosition.X - grabbed.X, 300 + Control.MousePosition.Y - grabbed.Y), tools.Location)
    End Sub

    <Fact>
    Public Sub EachToolboxEntryPlacesItsKindUnderOneCounter()
        Dim tools = NewTools(), form = Surface(tools)
        Dim adders = Designer.Adders(tools)
        Dim kinds = {GetType(Button), GetType(TextBox), GetType(RichTextBox), GetType(CheckBox), GetType(Label),
                     GetType(PictureBox), GetType(ComboBox), GetType(ProgressBar), GetType(ListBox), GetType(TrackBar)}
        ' Every kind shares one counter, so the i-th placement's name ends in i whatever its kind.
        ' For example, the TrackBar placed tenth ends in 9, not 0.
        For i = 0 To 9
            Dim placed = Place(tools, adders(i), 10 + i, 20)
            Assert.IsType(kinds(i), placed)
            Assert.EndsWith(CStr(i), placed.Name)
            Assert.Equal(New Point(10 + i, 20), placed.Location)
        Next
        Assert.Equal("زر0", form.Controls(0).Name)
        ' One choice adds one control; "none", a wrongly cased name and no choice add nothing.
        Raise(form, "OnMouseDown", Press(1, 1))
        Raise(tools.Adder2, "OnClick", EventArgs.Empty)
        Raise(tools.Adder1, "OnClick", EventArgs.Empty)
        Raise(form, "OnMouseDown", Press(1, 1))
        form.ChosedClass = "button"
        Raise(form, "OnMouseDown", Press(1, 1))
        ' The four extra presses since the tenth placement added nothing, so the count stays at
        ' ten.
        Assert.Equal(10, form.Controls.Count)
        ' ItemsBox lists the control names in the same order as form.Controls.
        Assert.Equal(form.Controls.Cast(Of Control).Select(Function(c) c.Name), tools.ItemsBox.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub ClickingAPlacedControlShowsItsProperties()
        Dim tools = NewTools()
        Dim button = Place(tools, tools.Adder2, 30, 40)
        Dim label = Place(tools, tools.Adder6, 5, 90)
        ' The label at 224 is selected by OnClick alone, so the panel is filled from OnClick on
        ' each click. The later click replaces what the button put there.
        Raise(button, "OnMouseDown", Press(1, 1))
        Raise(button, "OnMouseUp", Press(1, 1))
        Raise(button, "OnClick", EventArgs.Empty)
        ' A new button is 60 by 50 at its placed point. Its colours appear in the panel's
        ' Arabic-letter hex form, and its default cursor under its Arabic name.
        Assert.Equal({button.Name, "زر", "60", "50", "30", "40", "2297دد", "وووووو", "عادي"},
                     {tools.ItemVarName.Text, tools.ItemText.Text, tools.ItemWidth.Text, tools.ItemHeight.Text,
                      tools.ItemX.Text, tools.ItemY.Text, tools.BackgroundColorView.Text, tools.FontColorView.Text,
                      tools.itemCorsure.SelectedItem})
        Raise(label, "OnClick", EventArgs.Empty)
        Assert.Equal(label.Name, tools.ItemVarName.Text)
        Assert.Equal("ملصق نص", tools.ItemText.Text)
    End Sub

    <Fact>
    Public Sub TheRightButtonDragsAPlacedControl()
        Dim tools = NewTools()
        Dim button = Place(tools, tools.Adder2, 100, 100)
        ' A right press switches the cursor to SizeAll for the drag.
        Raise(button, "OnMouseDown", Press(40, 30, MouseButtons.Right))
        Assert.Equal(Cursors.SizeAll, button.Cursor)
        Raise(button, "OnMouseMove", Press(40, 30, MouseButtons.Right))
        ' The move places the control's centre under the pointer: 100 + 40 − 60/2 = 110 and 100 +
        ' 30 − 50/2 = 105.
        Assert.Equal(New Point(110, 105), button.Location)
        Raise(button, "OnMouseUp", Press(40, 30, MouseButtons.Right))
        Raise(button, "OnMouseMove", Press(40, 30))
        Assert.Equal(New Point(110, 105), button.Location)
        ' After the right button is released, a left-button move leaves the control where it is,
        ' and the cursor becomes Hand.
        Assert.Equal(Cursors.Hand, button.Cursor)
    End Sub

    <Fact>
    Public Sub OkButtonsEditTheSelectedControl()
        Dim tools = NewTools()
        Dim button = Place(tools, tools.Adder2, 10, 10)
        Raise(button, "OnClick", EventArgs.Empty)
        tools.ItemVarName.Text = "زر_حفظ" : Handle(tools, "Ok1_Click")
        tools.ItemText.Text = "حفظ" : Handle(tools, "Ok2_Click")
        tools.itemfontsize.Text = "12"
        ' A font size of 12 makes Ok3 show a message box, so Answering returns its text. A size of
        ' 14 shows none, and 14 is the size the button ends with.
        Assert.NotNull(Answering(Nothing, Sub() Handle(tools, "Ok3_Click")))
        tools.itemfontsize.Text = "14"
        Assert.Null(Answering(Nothing, Sub() Handle(tools, "Ok3_Click")))
        tools.BackgroundColorView.Text = "وو0000" : Handle(tools, "Ok4_Click")
        tools.FontColorView.Text = "00وو00" : Handle(tools, "Ok5_Click")
        tools.ItemWidth.Text = "90" : Handle(tools, "Ok6_Click")
        tools.ItemHeight.Text = "45" : Handle(tools, "Ok7_Click")
        tools.ItemX.Text = "7" : Handle(tools, "Ok8_Click")
        tools.ItemY.Text = "8" : Handle(tools, "Ok9_Click")
        tools.itemCorsure.Text = "تحميل" : Handle(tools, "Ok10_Click")
        ' Each Ok button applies one panel field to the selected control. The Arabic-letter
        ' colours come back as HTML hex: "وو0000" becomes #FF0000.
        Assert.Equal({"زر_حفظ", "حفظ", "14", "#FF0000", "#00FF00", "90", "45", "7", "8"},
                     {button.Name, button.Text, CStr(button.Font.Size), GetHexColor(button.BackColor),
                      GetHexColor(button.ForeColor), CStr(button.Width), CStr(button.Height), CStr(button.Left), CStr(button.Top)})
        Assert.Equal(Cursors.WaitCursor, button.Cursor)
        ' Renaming through Ok1 also renames the control's entry in ItemsBox.
        Assert.Equal("زر_حفظ", tools.ItemsBox.Items(0))
        ' The colour dialogs set the colour on the control and write it back into both view boxes
        ' in Arabic form; blue shows as "0000وو".
        Answering(Color.Blue, Sub() Handle(tools, "ItemBackground_Click"))
        Answering(Color.Yellow, Sub() Handle(tools, "ItemForeColor_Click"))
        Assert.Equal({"#0000FF", "#FFFF00", "0000وو", "وووو00"},
                     {GetHexColor(button.BackColor), GetHexColor(button.ForeColor), tools.BackgroundColorView.Text, tools.FontColorView.Text})
    End Sub

    <Fact>
    Public Sub DoubleClickingTheSurfaceEditsTheFormItself()
        Dim tools = NewTools(), form = Surface(tools)
        Dim button = Place(tools, tools.Adder2, 10, 10)
        ' Double-clicking the surface selects the form itself. Ok5 (fore colour) is then locked.
        Raise(form, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(form.Name, tools.ItemVarName.Text)
        Assert.False(tools.Ok5.Enabled)
        tools.ItemText.Text = "نافذتي" : Handle(tools, "Ok2_Click")
        tools.BackgroundColorView.Text = "000000" : Handle(tools, "Ok4_Click")
        tools.ItemWidth.Text = "500" : Handle(tools, "Ok6_Click")
        tools.ItemHeight.Text = "400" : Handle(tools, "Ok7_Click")
        tools.itemCorsure.Text = "اضافة" : Handle(tools, "Ok10_Click")
        ' The edits land on the form only. The button placed earlier keeps its default text and
        ' background colour.
        Assert.Equal({"نافذتي", "#000000", "500", "400", "زر", "2297دد"},
                     {form.Text, GetHexColor(form.BackColor), CStr(form.Width), CStr(form.Height), button.Text,
                      translateColorIntoArabic(GetHexColor(button.BackColor))})
        Assert.Equal(Cursors.Cross, form.Cursor)
    End Sub

    <Fact>
    Public Sub TheDeleteButtonShowsBelowTheListAndRemovesTheChosenControl()
        Dim tools = NewTools(), form = Surface(tools)
        Dim button = Place(tools, tools.Adder2, 10, 10)
        Dim label = Place(tools, tools.Adder6, 10, 80)
        ' The window is shown, resized and pumped so that the layout of the delete button has run
        ' before its position is read.
        tools.Show()
        tools.Size = New Size(1200, 900)
        Application.DoEvents()
        ' Selecting the label, at index 1, shows the delete button below the list, right-aligned
        ' with it.
        tools.ItemsBox.SelectedIndex = 1
        Assert.True(tools.DeleteItemButton.Visible)
        Assert.Equal(tools.ItemsBox.Right, tools.DeleteItemButton.Right)
        Assert.True(tools.DeleteItemButton.Top > tools.ItemsBox.Bottom)
        tools.DeleteItemButton.PerformClick()
        Assert.Equal({button}, form.Controls.Cast(Of Control))
        Assert.Equal({button.Name}, tools.ItemsBox.Items.Cast(Of String))
        Assert.False(tools.DeleteItemButton.Visible)
        ' This hover must raise no exception after the selected control has been removed.
        Raise(button, "OnMouseMove", Press(1, 1))
    End Sub

    <Fact>
    Public Sub SaveDesignAsWritesTheLayout()
        Dim tools = NewTools(), file = NewFile(".des")
        Place(tools, tools.Adder2, 10, 10)
        ' The menu opens a save dialog that Answering fills with the new path. The file must then
        ' hold exactly the design records.
        Answering(file, Sub() tools.SvToolStripMenuItem.PerformClick())
        Assert.Equal(tools.GenerateDesigneCode(), IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub OpenDesignRebuildsLiveControls()
        Dim tools = NewTools(), form = Surface(tools), file = NewFile(".des")
        ' Records are separated by CR, and the sizes carry leading spaces. The button placed first
        ' must not survive the load.
        IO.File.WriteAllText(file, "Form|تجربة|وووووو| 400| 300|عادي" & vbCr &
            "Button|زر_حفظ|حفظ|2297دد|وووووو|80|40|10|تحميل|20|30" & vbCr &
            "Label|ملصق_اسم|الاسم|وووووو|000000|90|20|9|عادي|20|100" & vbCr)
        Place(tools, tools.Adder2, 10, 10)
        Answering(file, Sub() tools.OpToolStripMenuItem.PerformClick())
        Assert.Equal("تجربة", form.Text)
        Dim button = form.Controls("زر_حفظ"), label = form.Controls("ملصق_اسم")
        Assert.Equal(2, form.Controls.Count)
        Assert.Equal({"زر_حفظ", "ملصق_اسم"}, tools.ItemsBox.Items.Cast(Of String))
        ' Hovering before any press reads no active control.
        Raise(button, "OnMouseMove", Press(1, 1))
        Raise(label, "OnMouseMove", Press(1, 1))
        Raise(button, "OnMouseDown", Press(1, 1))
        Raise(button, "OnClick", EventArgs.Empty)
        ' The button's font size is read back as 10, and its cursor under the Arabic name from its
        ' record.
        Assert.Equal({"زر_حفظ", "حفظ", "10", "تحميل"},
                     {tools.ItemVarName.Text, tools.ItemText.Text, tools.itemfontsize.Text, tools.itemCorsure.SelectedItem})
        ' A right-button drag on the label, 90 by 20 at (20, 100), centres it under (55, 20): 20 +
        ' 55 − 45 = 30 and 100 + 20 − 10 = 110.
        Raise(label, "OnMouseDown", Press(45, 10, MouseButtons.Right))
        Raise(label, "OnMouseMove", Press(55, 20, MouseButtons.Right))
        Raise(label, "OnMouseUp", Press(55, 20, MouseButtons.Right))
        Raise(label, "OnClick", EventArgs.Empty)
        Assert.Equal({"ملصق_اسم", "30", "110"}, {tools.ItemVarName.Text, tools.ItemX.Text, tools.ItemY.Text})
        tools.ItemsBox.SelectedIndex = 0 : tools.DeleteItem()
        Assert.Equal({label}, form.Controls.Cast(Of Control))
        ' A layout that fails partway is autosaved neither over itself nor over the open design.
        Handle(tools, "autoSave_Tick")
        ' The first tick rewrites the open design with the label alone. That text is kept to
        ' compare after the failed open.
        Dim kept = IO.File.ReadAllText(file), bad = NewFile(".des")
        IO.File.WriteAllText(bad, "Button|زر|نص|zz")
        ' "zz" is not a valid colour, so the open throws ArgumentException.
        Assert.Throws(Of ArgumentException)(Sub() Answering(bad, Sub() tools.OpToolStripMenuItem.PerformClick()))
        Handle(tools, "autoSave_Tick")
        Assert.Equal({kept, "Button|زر|نص|zz"}, {IO.File.ReadAllText(file), IO.File.ReadAllText(bad)})
    End Sub

    <Fact>
    Public Sub SaveCodeAsWritesTheProgram()
        Dim tools = NewTools(), file = NewFile(".ar")
        Place(tools, tools.Adder2, 10, 10)
        ' Same flow as saving the design, but the file must hold exactly the program text.
        Answering(file, Sub() tools.حفظباسمToolStripMenuItem.PerformClick())
        Assert.Equal(tools.GenrateArabicCode(), IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub RunHandsTheSavedCodeToTheInterpreter()
        Dim tools = NewTools(), file = NewFile(".ar"), folder = NewFile("")
        ' The interpreter's place, relative to the working directory, holds a script that hands
        ' the file on to the stand-in and keeps what it prints.
        Directory.CreateDirectory(Path.Combine(folder, "c:/aplus"))
        Dim received = Path.Combine(folder, "received")
        IO.File.WriteAllText(Path.Combine(folder, "c:/aplus/A++.exe"),
            "#!/bin/sh" & vbLf & "exec '" & Stubs() & "/c:/aplus/A++.exe' ""$@"" > '" & received & "'" & vbLf)
        ' WaitForExit makes sure the script is executable before the designer can start it.
        Process.Start("chmod", "+x """ & folder & "/c:/aplus/A++.exe""").WaitForExit()
        Dim before = Environment.CurrentDirectory
        ' The relative path only resolves from this folder. Finally restores the working directory
        ' so later tests see the original.
        Environment.CurrentDirectory = folder
        Try
            Place(tools, tools.Adder2, 10, 10)
            Answering(Nothing, Sub() tools.تشغيلToolStripMenuItem.PerformClick())
            ' A cancelled save leaves nothing to poll for, so a fixed one-second pause gives any
            ' wrongly started process time to write "received".
            Threading.Thread.Sleep(1000)
            Assert.False(IO.File.Exists(received), "a cancelled save ran the interpreter")
            Answering(file, Sub() tools.تشغيلToolStripMenuItem.PerformClick())
            Dim waited = Stopwatch.StartNew()
            ' The run call is the program text's last line, so its presence shows the output is
            ' complete.
            Do Until IO.File.Exists(received) AndAlso IO.File.ReadAllText(received).Contains(".تشغيل_النافذة()")
                Assert.True(waited.Elapsed.TotalSeconds < 20, "the interpreter did not receive the file")
                Threading.Thread.Sleep(100)
            Loop
            ' The output must be a line naming the saved file, then exactly the generated program
            ' text.
            Assert.Equal("A++ stand-in received: " & file & vbLf & tools.GenrateArabicCode(),
                         IO.File.ReadAllText(received).TrimEnd(vbLf))
        Finally
            Environment.CurrentDirectory = before
        End Try
    End Sub

    <Fact>
    Public Sub AutoSaveRewritesTheOpenFiles()
        Dim tools = NewTools(), design = NewFile(".des"), code = NewFile(".ar")
        ' Saving both files first makes them the files the autosave tick rewrites.
        Answering(design, Sub() tools.SvToolStripMenuItem.PerformClick())
        Answering(code, Sub() tools.حفظباسمToolStripMenuItem.PerformClick())
        Place(tools, tools.Adder6, 10, 10)
        Handle(tools, "autoSave_Tick")
        ' The label is the first control placed, so its counter is 0 in both the design record and
        ' the program text.
        Assert.Contains("Label|ملصق0|", IO.File.ReadAllText(design))
        Assert.Contains("ملصق0 = ملصق(", IO.File.ReadAllText(code))
    End Sub

    <Fact>
    Public Sub AboutSaysWhoMadeTheTool()
        Dim tools = NewTools()
        ' The About item shows a message box, and Answering returns its text.
        Assert.Contains("selrolor", Answering(Nothing, Sub() tools.عنالاداةToolStripMenuItem.PerformClick()))
    End Sub
End Class
