' Drives a visual form designer: one FormInDesigen instance is the design surface, and this window
' holds the toolbox, the property panel, the menus and the timers around it. Supported controls on
' that surface are written two ways from their live properties. GenerateDesigneCode produces
' pipe-separated design text that builed reads back into controls, and GenrateArabicCode produces
' an Arabic script that the Run command hands to an external program. builed wires each control it
' creates to the shared mouse handlers, so pressing a control makes it the surface's
' ActiveControl, a click fills the panel through ShowProperties, and a right-button drag moves it.
' The isControl flag, set by ShowProperties or ShowProForForm, decides whether each property
' button edits that control or the surface.
Imports System.IO

Public Class Tools

    ''' <summary>
    ''' Chooses the target of every property button: True edits innerForm.ActiveControl and False
    ''' edits innerForm itself. ShowProperties sets it True and ShowProForForm sets it False, so one
    ''' of them must run before the panel is used.
    ''' </summary>
    Dim isControl = True ''' true => item , false => form 
    ''' <summary>
    ''' Path of the generated script. Save As sets it, and Run and each autoSave tick read it while
    ''' it is not blank.
    ''' </summary>
    Dim CodeFileName As String ''' for auto save .vb file 
    ''' <summary>
    ''' Path of the design file. Save Design sets it, and so does Open Design after a load finishes.
    ''' autoSave rewrites it while it is not blank.
    ''' </summary>
    Dim DesFileName As String '''' for auto save des file 

    ''' <summary>
    ''' The single design surface for the life of this window. Every generator, loader and property
    ''' handler reads or changes it, and boot_Tick shows it once the splash ends.
    ''' </summary>
    Dim innerForm As New FormInDesigen

    ''' <summary>
    ''' Limits the font-size warning in Ok3_Click to its first use in this window.
    ''' </summary>
    Dim showedadvice As Boolean = False

    ''' <summary>
    ''' Builds the design text that builed reads back. Each record sits on its own line ending in
    ''' vbCr, its fields are split by '|', and the first field names the type. The Form record comes
    ''' first, then one record per control in innerForm.Controls order; a control whose short type
    ''' name is not listed writes nothing. Field order and count differ by type and must match the
    ''' indexes in builed exactly: a Button has eleven fields with X and Y at 9 and 10, while a
    ''' TextBox has no height and puts X and Y at 8 and 9.
    ''' </summary>
    Public Function GenerateDesigneCode()
        Dim VB As String
        ' Str puts a leading space before a non-negative number and always uses a period as the
        ' decimal point. Width and height are not trimmed here, so a 300 wide form writes '| 300',
        ' which the numeric conversion in builed still accepts.
        VB = "Form|" + translateTextIntoDes(innerForm.Text.Trim) + "|" + translateColorIntoArabic(GetHexColor(innerForm.BackColor)).Trim + "|" + Str(innerForm.Width) + "|" + Str(innerForm.Height) + "|" + translateCurserIntoArabic(innerForm.Cursor) + vbCr
        ' The type name is compared with the namespace prefix removed, so only exact framework
        ' types match. A control class declared in another namespace gives a different string and
        ' is skipped.
        For Each item As Control In innerForm.Controls
            If item.GetType.ToString.Replace("System.Windows.Forms.", "") = "Button" Then
                ' Text goes through translateTextIntoDes here and translateDesIntoText in builed,
                ' so the two must stay paired for text to round-trip. Colors pair GetHexColor and
                ' translateColorIntoArabic with translateColorIntoHtml and HexToColor, and cursors
                ' pair translateCurserIntoArabic with translateCurserIntoVB.
                VB += "Button|" + item.Name.Trim + "|" + translateTextIntoDes(item.Text) + "|" + translateColorIntoArabic(GetHexColor(item.BackColor)).Trim + "|" + translateColorIntoArabic(GetHexColor(item.ForeColor)).Trim + "|" + Str(item.Width).Trim() + "|" + Str(item.Height).Trim() + "|" + Str(item.Font.Size).Trim + "|" + translateCurserIntoArabic(item.Cursor) + "|" + Str(item.Location.X).Trim + "|" + Str(item.Location.Y).Trim + vbCr
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "Label" Then
                VB += "Label|" + item.Name.Trim + "|" + translateTextIntoDes(item.Text) + "|" + translateColorIntoArabic(GetHexColor(item.BackColor)).Trim + "|" + translateColorIntoArabic(GetHexColor(item.ForeColor)).Trim + "|" + Str(item.Width).Trim() + "|" + Str(item.Height).Trim() + "|" + Str(item.Font.Size).Trim + "|" + translateCurserIntoArabic(item.Cursor).Trim + "|" + Str(item.Location.X).Trim + "|" + Str(item.Location.Y).Trim + vbCr
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "TextBox" Then
                ' TextBox records carry no height, giving ten fields; ShowProperties also locks
                ' height for this type. The font size here is written without a trim.
                VB += "TextBox|" + item.Name.Trim + "|" + translateTextIntoDes(item.Text) + "|" + translateColorIntoArabic(GetHexColor(item.BackColor)).Trim + "|" + translateColorIntoArabic(GetHexColor(item.ForeColor)).Trim + "|" + Str(item.Width).Trim() + "|" + Str(item.Font.Size) + "|" + translateCurserIntoArabic(item.Cursor).Trim + "|" + Str(item.Location.X).Trim + "|" + Str(item.Location.Y).Trim + vbCr
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "RichTextBox" Then
                VB += "RichTextBox|" + item.Name.Trim + "|" + translateTextIntoDes(item.Text) + "|" + translateColorIntoArabic(GetHexColor(item.BackColor)).Trim + "|" + translateColorIntoArabic(GetHexColor(item.ForeColor)).Trim + "|" + Str(item.Width).Trim() + "|" + Str(item.Height).Trim() + "|" + Str(item.Font.Size).Trim + "|" + translateCurserIntoArabic(item.Cursor).Trim + "|" + Str(item.Location.X).Trim + "|" + Str(item.Location.Y).Trim + vbCr

            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "CheckBox" Then
                ' CheckBox records have nine fields, with no height and no font size, matching the
                ' fields ShowProperties disables for this type.
                VB += "CheckBox|" + item.Name.Trim + "|" + translateTextIntoDes(item.Text) + "|" + translateColorIntoArabic(GetHexColor(item.BackColor)).Trim + "|" + translateColorIntoArabic(GetHexColor(item.ForeColor)).Trim + "|" + Str(item.Width).Trim() + "|" + translateCurserIntoArabic(item.Cursor).Trim + "|" + Str(item.Location.X).Trim + "|" + Str(item.Location.Y).Trim + vbCr

            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "PictureBox" Then
                ' PictureBox records hold no text or font; after the name come back color, fore
                ' color, width, height, cursor, X and Y.
                VB += "PictureBox|" + item.Name.Trim + "|" + translateColorIntoArabic(GetHexColor(item.BackColor)).Trim + "|" + translateColorIntoArabic(GetHexColor(item.ForeColor)).Trim + "|" + Str(item.Width).Trim() + "|" + Str(item.Height).Trim() + "|" + translateCurserIntoArabic(item.Cursor).Trim + "|" + Str(item.Location.X).Trim + "|" + Str(item.Location.Y).Trim + vbCr
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "ComboBox" Then
                ' ComboBox records have no text and no height; font size sits between width and
                ' cursor.
                VB += "ComboBox|" + item.Name.Trim + "|" + translateColorIntoArabic(GetHexColor(item.BackColor)).Trim + "|" + translateColorIntoArabic(GetHexColor(item.ForeColor)).Trim + "|" + Str(item.Width).Trim() + "|" + Str(item.Font.Size) + "|" + translateCurserIntoArabic(item.Cursor).Trim + "|" + Str(item.Location.X).Trim + "|" + Str(item.Location.Y).Trim + vbCr

            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "ProgressBar" Then
                ' ProgressBar records hold only name, width and position, five fields in all, with
                ' no colors or cursor.
                VB += "ProgressBar|" + item.Name.Trim + "|" + Str(item.Width).Trim() + "|" + Str(item.Location.X).Trim + "|" + Str(item.Location.Y).Trim + vbCr
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "ListBox" Then
                VB += "ListBox|" + item.Name.Trim + "|" + translateColorIntoArabic(GetHexColor(item.BackColor)).Trim + "|" + translateColorIntoArabic(GetHexColor(item.ForeColor)).Trim + "|" + Str(item.Width).Trim() + "|" + Str(item.Height).Trim() + "|" + Str(item.Font.Size).Trim + "|" + translateCurserIntoArabic(item.Cursor).Trim + "|" + Str(item.Location.X).Trim + "|" + Str(item.Location.Y).Trim + vbCr
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "TrackBar" Then
                ' TrackBar records hold back color, width, cursor and position, seven fields in
                ' all. The width is not trimmed.
                VB += "TrackBar|" + item.Name.Trim + "|" + translateColorIntoArabic(GetHexColor(item.BackColor)).Trim + "|" + Str(item.Width) + "|" + translateCurserIntoArabic(item.Cursor).Trim + "|" + Str(item.Location.X).Trim + "|" + Str(item.Location.Y).Trim + vbCr
            End If
        Next
        Return VB
    End Function

    ''' <summary>
    ''' Replaces every control on the surface with those described in a design file written by
    ''' GenerateDesigneCode. Each record is split on '|' and dispatched on its first field, and an
    ''' unknown first field is skipped. A known record with fewer fields than its branch reads
    ''' throws IndexOutOfRangeException, which stops the load part way with the earlier controls
    ''' already added. Numeric fields are assigned as strings and converted implicitly, so a
    ''' non-numeric value throws InvalidCastException.
    ''' </summary>
    Public Sub builed(fileName)

        ' Clearing first means a load never merges with the current layout.
        innerForm.Controls.Clear()

        ' Records are split on vbCr alone, as GenerateDesigneCode writes them. The element after
        ' the final vbCr is empty and matches no branch.
        Dim FileText() As String = IO.File.ReadAllText(fileName).Split(vbCr)
        For Each lineText In FileText
            Dim Vars() As String = lineText.Split("|")


            ' The Form record is tested in its own If, apart from the control chain below, and
            ' nothing is reset beforehand. A file without one leaves the surface's title, color,
            ' size and cursor as they were.
            If Vars(0) = "Form" Then
                innerForm.Text = translateDesIntoText(Vars(1)) ''تعيين عنوان
                innerForm.BackColor = HexToColor(translateColorIntoHtml(Vars(2))) '' تعيين لون الخلفية

                innerForm.Width = Vars(3)  ''تعيين طول الفورم
                innerForm.Height = Vars(4) ''تعيين عرض الفورم
                innerForm.Cursor = translateCurserIntoVB(Vars(5)) ''تعيين المؤشر
            End If

            If Vars(0) = "Button" Then ''============================================== عنصر زر ''
                Dim Newbutton As New Button

                Newbutton.Name = Vars(1)
                Newbutton.Text = translateDesIntoText(Vars(2))
                Newbutton.BackColor = HexToColor(translateColorIntoHtml(Vars(3)))
                Newbutton.ForeColor = HexToColor(translateColorIntoHtml(Vars(4)))
                Newbutton.Width = Vars(5)
                Newbutton.Height = Vars(6)
                ' Font family and style are fixed and only the size is stored. The size is parsed
                ' with InvariantCulture because Str wrote it with a period, so 8.25 reads back as
                ' 8.25 even under a culture that uses a decimal comma.
                Newbutton.Font = New Font("tahoma", Convert.ToSingle(Vars(7), Globalization.CultureInfo.InvariantCulture), FontStyle.Regular)
                Newbutton.Cursor = translateCurserIntoVB(Vars(8))
                Newbutton.Location = New Point(Vars(9), Vars(10))

                ' Popup style is applied on every load and is not part of the record.
                Newbutton.FlatStyle = FlatStyle.Popup

                ' Each control is added to the surface before its handlers are attached. The
                ' MouseDown, MouseMove and MouseUp trio drives selection and right-button
                ' dragging, and Click fills the property panel.
                innerForm.Controls.Add(Newbutton)
                AddHandler Newbutton.MouseUp, AddressOf Item_MouseUp
                AddHandler Newbutton.MouseMove, AddressOf Item_MouseMove
                AddHandler Newbutton.MouseDown, AddressOf Item_MouseDown
                AddHandler Newbutton.Click, AddressOf Item_Click
            ElseIf Vars(0) = "Label" Then            ''============================================== عنصر ملصق
                Dim NewItem As New Label

                NewItem.Name = Vars(1)
                NewItem.Text = translateDesIntoText(Vars(2))
                NewItem.BackColor = HexToColor(translateColorIntoHtml(Vars(3)))
                NewItem.ForeColor = HexToColor(translateColorIntoHtml(Vars(4)))
                NewItem.Width = Vars(5)
                NewItem.Height = Vars(6)
                NewItem.Font = New Font("tahoma", Convert.ToSingle(Vars(7), Globalization.CultureInfo.InvariantCulture), FontStyle.Regular)

                NewItem.Cursor = translateCurserIntoVB(Vars(8))


                NewItem.Location = New Point(Vars(9), Vars(10))
                innerForm.Controls.Add(NewItem)

                AddHandler NewItem.MouseUp, AddressOf Item_MouseUp
                AddHandler NewItem.MouseMove, AddressOf Item_MouseMove
                ' Labels get Label_MouseDown and Label_Click. Label_Click makes the sender active
                ' again before filling the panel, where Item_Click relies on the MouseDown before
                ' it.
                AddHandler NewItem.MouseDown, AddressOf Label_MouseDown
                AddHandler NewItem.Click, AddressOf Label_Click
            ElseIf Vars(0) = "TextBox" Then
                Dim NewItem As New TextBox           ''============================================== عنصر حقل ادخال

                NewItem.Name = Vars(1)
                NewItem.Text = translateDesIntoText(Vars(2))
                NewItem.BackColor = HexToColor(translateColorIntoHtml(Vars(3)))
                NewItem.ForeColor = HexToColor(translateColorIntoHtml(Vars(4)))
                NewItem.Width = Vars(5)
                ' With no height field, font, cursor and position sit one index lower than in a
                ' Button record.
                NewItem.Font = New Font("tahoma", Convert.ToSingle(Vars(6), Globalization.CultureInfo.InvariantCulture), FontStyle.Regular)
                NewItem.Cursor = translateCurserIntoVB(Vars(7))
                NewItem.Location = New Point(Vars(8), Vars(9))
                innerForm.Controls.Add(NewItem)

                AddHandler NewItem.MouseUp, AddressOf Item_MouseUp
                AddHandler NewItem.MouseMove, AddressOf Item_MouseMove
                AddHandler NewItem.MouseDown, AddressOf Item_MouseDown
                AddHandler NewItem.Click, AddressOf Item_Click
            ElseIf Vars(0) = "RichTextBox" Then
                Dim NewItem As New RichTextBox        ''============================================== عنصر مربع ادخال

                NewItem.Name = Vars(1)
                NewItem.Text = translateDesIntoText(Vars(2))
                NewItem.BackColor = HexToColor(translateColorIntoHtml(Vars(3)))
                NewItem.ForeColor = HexToColor(translateColorIntoHtml(Vars(4)))
                NewItem.Width = Vars(5)
                NewItem.Height = Vars(6)
                NewItem.Font = New Font("tahoma", Convert.ToSingle(Vars(7), Globalization.CultureInfo.InvariantCulture), FontStyle.Regular)
                NewItem.Cursor = translateCurserIntoVB(Vars(8))
                NewItem.Location = New Point(Vars(9), Vars(10))
                ' The borderless style is set on load and not stored in the record.
                NewItem.BorderStyle = BorderStyle.None
                innerForm.Controls.Add(NewItem)
                AddHandler NewItem.MouseUp, AddressOf Item_MouseUp
                AddHandler NewItem.MouseMove, AddressOf Item_MouseMove
                AddHandler NewItem.MouseDown, AddressOf Item_MouseDown
                AddHandler NewItem.Click, AddressOf Item_Click
            ElseIf Vars(0) = "CheckBox" Then
                Dim NewItem As New CheckBox              ''============================================== عنصر مربع التحقق

                NewItem.Name = Vars(1)
                NewItem.Text = translateDesIntoText(Vars(2))
                NewItem.BackColor = HexToColor(translateColorIntoHtml(Vars(3)))
                NewItem.ForeColor = HexToColor(translateColorIntoHtml(Vars(4)))
                NewItem.Width = Vars(5)
                ' There is no font field, so the CheckBox keeps its default font, and cursor and
                ' position follow the width directly.
                NewItem.Cursor = translateCurserIntoVB(Vars(6))
                NewItem.Location = New Point(Vars(7), Vars(8))
                innerForm.Controls.Add(NewItem)
                AddHandler NewItem.MouseUp, AddressOf Item_MouseUp
                AddHandler NewItem.MouseMove, AddressOf Item_MouseMove
                AddHandler NewItem.MouseDown, AddressOf Item_MouseDown
                AddHandler NewItem.Click, AddressOf Item_Click

            ElseIf Vars(0) = "PictureBox" Then                    ''============================================== عنصر صورة
                ' A PictureBox record is rebuilt as a Label control, so after a load its type name
                ' reads Label to GenerateDesigneCode, GenrateArabicCode and ShowProperties.
                Dim NewItem As New Label

                NewItem.Name = Vars(1)
                NewItem.BackColor = HexToColor(translateColorIntoHtml(Vars(2)))
                NewItem.ForeColor = HexToColor(translateColorIntoHtml(Vars(3)))
                NewItem.Width = Vars(4)
                NewItem.Height = Vars(5)
                NewItem.Cursor = translateCurserIntoVB(Vars(6))
                NewItem.Location = New Point(Vars(7), Vars(8))
                innerForm.Controls.Add(NewItem)
                ' This Label is wired to the generic Item handlers rather than the Label ones.
                AddHandler NewItem.MouseUp, AddressOf Item_MouseUp
                AddHandler NewItem.MouseMove, AddressOf Item_MouseMove
                AddHandler NewItem.MouseDown, AddressOf Item_MouseDown
                AddHandler NewItem.Click, AddressOf Item_Click
            ElseIf Vars(0) = "ComboBox" Then                    ''============================================== عنصر صندوق اختيارات
                Dim NewItem As New ComboBox

                NewItem.Name = Vars(1)
                NewItem.BackColor = HexToColor(translateColorIntoHtml(Vars(2)))
                NewItem.ForeColor = HexToColor(translateColorIntoHtml(Vars(3)))
                NewItem.Width = Vars(4)
                ' ComboBox records have no text or height, so the font size is at index 5.
                NewItem.Font = New Font("tahoma", Convert.ToSingle(Vars(5), Globalization.CultureInfo.InvariantCulture), FontStyle.Regular)
                NewItem.Cursor = translateCurserIntoVB(Vars(6))
                NewItem.Location = New Point(Vars(7), Vars(8))
                innerForm.Controls.Add(NewItem)
                AddHandler NewItem.MouseUp, AddressOf Item_MouseUp
                AddHandler NewItem.MouseMove, AddressOf Item_MouseMove
                AddHandler NewItem.MouseDown, AddressOf Item_MouseDown
                AddHandler NewItem.Click, AddressOf Item_Click
            ElseIf Vars(0) = "ListBox" Then                    ''============================================== عنصر عارض القوائم
                Dim NewItem As New ListBox

                NewItem.Name = Vars(1)
                NewItem.BackColor = HexToColor(translateColorIntoHtml(Vars(2)))
                NewItem.ForeColor = HexToColor(translateColorIntoHtml(Vars(3)))
                NewItem.Width = Vars(4)
                NewItem.Height = Vars(5)
                NewItem.Font = New Font("tahoma", Convert.ToSingle(Vars(6), Globalization.CultureInfo.InvariantCulture), FontStyle.Regular)
                NewItem.Cursor = translateCurserIntoVB(Vars(7))
                NewItem.Location = New Point(Vars(8), Vars(9))
                innerForm.Controls.Add(NewItem)
                AddHandler NewItem.MouseUp, AddressOf Item_MouseUp
                AddHandler NewItem.MouseMove, AddressOf Item_MouseMove
                AddHandler NewItem.MouseDown, AddressOf Item_MouseDown
                AddHandler NewItem.Click, AddressOf Item_Click
            ElseIf Vars(0) = "TrackBar" Then           ''============================================== عنصر مفتاح الصوت
                Dim NewItem As New TrackBar

                NewItem.Name = Vars(1)
                NewItem.BackColor = HexToColor(translateColorIntoHtml(Vars(2)))
                ' The width directly follows the back color; there is no fore color or font.
                NewItem.Width = Vars(3)
                NewItem.Cursor = translateCurserIntoVB(Vars(4))
                NewItem.Location = New Point(Vars(5), Vars(6))
                innerForm.Controls.Add(NewItem)
                AddHandler NewItem.MouseUp, AddressOf Item_MouseUp
                AddHandler NewItem.MouseMove, AddressOf Item_MouseMove
                AddHandler NewItem.MouseDown, AddressOf Item_MouseDown
                AddHandler NewItem.Click, AddressOf Item_Click
            ElseIf Vars(0) = "ProgressBar" Then           ''============================================== عنصر شريط تحميل
                Dim NewItem As New ProgressBar

                NewItem.Name = Vars(1)
                ' Only width and position are restored. Every other property, cursor included,
                ' keeps its default.
                NewItem.Width = Vars(2)
                NewItem.Location = New Point(Vars(3), Vars(4))
                innerForm.Controls.Add(NewItem)
                AddHandler NewItem.MouseUp, AddressOf Item_MouseUp
                AddHandler NewItem.MouseMove, AddressOf Item_MouseMove
                AddHandler NewItem.MouseDown, AddressOf Item_MouseDown
                AddHandler NewItem.Click, AddressOf Item_Click
            End If
        Next
        ' Called once after the whole loop, then the surface takes focus.
        innerForm.UpdateListItems()
        innerForm.Focus()
    End Sub

    ''' <summary>
    ''' Builds the Arabic script that Save As writes and Run launches. It opens with a fixed import
    ''' line and a window constructor for the surface. Each supported control then gets a
    ''' constructor line and a position call, followed by a blank line, and the script ends with a
    ''' call on the window's variable. Variable names come from the Name properties, so renaming
    ''' through Ok1 changes the generated identifiers. Text is placed between single quotes directly
    ''' from the Text property.
    ''' </summary>
    Public Function GenrateArabicCode()
        Dim VbCode As String = "من_مكتبة الواجهات_الرسومية استدعاء *"
        VbCode += vbCrLf
        ' The window size written is the surface's outer size less 39 in height and 16 in width,
        ' so a 300 by 200 surface writes a height of 161 and a width of 284. These two use
        ' Convert.ToString, while the control values below use Str and so carry a leading space.
        VbCode &= vbCrLf & innerForm.Name + " = نافذة(الاسم = '" + innerForm.Text + "' , المؤشر = '" + translateCurserIntoArabic(innerForm.Cursor) + "' , لون_الخلفية = '" + translateColorIntoArabic(GetHexColor(innerForm.BackColor)) + "'  , الطول = " + Convert.ToString(innerForm.Height - 39) + " , العرض = " + Convert.ToString(innerForm.Width - 16) + " )"
        VbCode += vbCrLf

        For Each item As Control In innerForm.Controls
            If item.GetType.ToString.Replace("System.Windows.Forms.", "") = "Button" Then
                ' Width and height go through the ConvertWidthIntoTkinterSystem and
                ' ConvertHeightIntoTkinterSystem helpers, but the position on the next line is
                ' written in raw pixels.
                VbCode &= vbCrLf & item.Name + " = زر(النص = '" + item.Text + "' , لون_الخلفية = '" + translateColorIntoArabic(GetHexColor(item.BackColor)) + "' , المؤشر = '" + translateCurserIntoArabic(item.Cursor) + "' , لون_الخط = '" + translateColorIntoArabic(GetHexColor(item.ForeColor)) + "' , العرض = " + Str(ConvertWidthIntoTkinterSystem(item.Width)) + ", حجم_الخط =" + Str(item.Font.Size) + " , الطول = " + Str(ConvertHeightIntoTkinterSystem(item.Height)) + ")"
                VbCode += vbCrLf & item.Name & ".تحديد_احداثي_العرض(س = " & Str(item.Left) & " , ص = " & Str(item.Top) & ")"
                ' Two line breaks leave a blank line between control blocks.
                VbCode += vbCrLf + vbCrLf
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "TextBox" Then
                ' TextBox, like CheckBox and ComboBox below, is written without a height argument.
                VbCode &= vbCrLf & item.Name + " = حقل_ادخال(النص = '" + item.Text + "' , لون_الخلفية = '" + translateColorIntoArabic(GetHexColor(item.BackColor)) + "' , المؤشر = '" + translateCurserIntoArabic(item.Cursor) + "' , لون_الخط = '" + translateColorIntoArabic(GetHexColor(item.ForeColor)) + "' , العرض = " + Str(ConvertWidthIntoTkinterSystem(item.Width)) + ", حجم_الخط =" + Str(item.Font.Size) + ")"
                VbCode += vbCrLf & item.Name & ".تحديد_احداثي_العرض(س = " & Str(item.Left) & " , ص = " & Str(item.Top) & ")"
                VbCode += vbCrLf + vbCrLf
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "Label" Then
                VbCode &= vbCrLf & item.Name + " = ملصق(النص = '" + item.Text + "' , المؤشر = '" + translateCurserIntoArabic(item.Cursor) + "' , لون_الخلفية = '" + translateColorIntoArabic(GetHexColor(item.BackColor)) + "' , لون_الخط = '" + translateColorIntoArabic(GetHexColor(item.ForeColor)) + "' , العرض = " + Str(ConvertWidthIntoTkinterSystem(item.Width)) + ", حجم_الخط =" + Str(item.Font.Size) + " , الطول = " + Str(ConvertHeightIntoTkinterSystem(item.Height)) + ")"
                VbCode += vbCrLf & item.Name & ".تحديد_احداثي_العرض(س = " & Str(item.Left) & " , ص = " & Str(item.Top) & ")"
                VbCode += vbCrLf + vbCrLf
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "RichTextBox" Then
                VbCode &= vbCrLf & item.Name + " = مربع_ادخال(النص = '" + item.Text + "' , المؤشر = '" + translateCurserIntoArabic(item.Cursor) + "' , لون_الخلفية = '" + translateColorIntoArabic(GetHexColor(item.BackColor)) + "' , لون_الخط = '" + translateColorIntoArabic(GetHexColor(item.ForeColor)) + "' , العرض = " + Str(ConvertWidthIntoTkinterSystem(item.Width)) + ", حجم_الخط =" + Str(item.Font.Size) + " , الطول = " + Str(ConvertHeightIntoTkinterSystem(item.Height)) + ")"
                VbCode += vbCrLf & item.Name & ".تحديد_احداثي_العرض(س = " & Str(item.Left) & " , ص = " & Str(item.Top) & ")"
                VbCode += vbCrLf + vbCrLf
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "CheckBox" Then
                VbCode &= vbCrLf & item.Name + " = مربع_تحقق(النص = '" + item.Text + "' , لون_الخلفية = '" + translateColorIntoArabic(GetHexColor(item.BackColor)) + "' , المؤشر = '" + translateCurserIntoArabic(item.Cursor) + "' , لون_الخط = '" + translateColorIntoArabic(GetHexColor(item.ForeColor)) + "' , العرض = " + Str(ConvertWidthIntoTkinterSystem(item.Width)) + ")"
                VbCode += vbCrLf & item.Name & ".تحديد_احداثي_العرض(س = " & Str(item.Left) & " , ص = " & Str(item.Top) & ")"
                VbCode += vbCrLf + vbCrLf
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "PictureBox" Then
                ' A PictureBox is written with the same constructor as a Label, carrying only
                ' background color, size and cursor.
                VbCode &= vbCrLf & item.Name + " = ملصق(لون_الخلفية = '" + translateColorIntoArabic(GetHexColor(item.BackColor)) + "' , " + "العرض = " + Str(ConvertWidthIntoTkinterSystem(item.Width)) + " , الطول = " + Str(ConvertHeightIntoTkinterSystem(item.Height)) + " , المؤشر = '" + translateCurserIntoArabic(item.Cursor) + "')"
                VbCode += vbCrLf & item.Name & ".تحديد_احداثي_العرض(س = " & Str(item.Left) & " , ص = " & Str(item.Top) & ")"
                VbCode += vbCrLf + vbCrLf
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "ComboBox" Then
                ' ComboBox is written without a background color; ShowProperties disables the
                ' background fields for this type too.
                VbCode &= vbCrLf & item.Name + " = صندوق_اختيارات( المؤشر = '" + translateCurserIntoArabic(item.Cursor) + "' , لون_الخط = '" + translateColorIntoArabic(GetHexColor(item.ForeColor)) + "' , العرض = " + Str(ConvertWidthIntoTkinterSystem(item.Width)) + ", حجم_الخط =" + Str(item.Font.Size) + ")"
                VbCode += vbCrLf & item.Name & ".تحديد_احداثي_العرض(س = " & Str(item.Left) & " , ص = " & Str(item.Top) & ")"
                VbCode += vbCrLf + vbCrLf
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "ProgressBar" Then
                ' ProgressBar width is written in raw pixels, not through
                ' ConvertWidthIntoTkinterSystem.
                VbCode += vbCrLf & item.Name & " = شريط_تحميل(العرض = " & Str(item.Width) & ")"
                VbCode += vbCrLf & item.Name & ".تحديد_احداثي_العرض(س = " & Str(item.Left) & " , ص = " & Str(item.Top) & ")"
                VbCode += vbCrLf + vbCrLf
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "ListBox" Then
                VbCode &= vbCrLf & item.Name + " = عارض_القوائم( لون_الخلفية = '" + translateColorIntoArabic(GetHexColor(item.BackColor)) + "' , المؤشر = '" + translateCurserIntoArabic(item.Cursor) + "' , لون_الخط = '" + translateColorIntoArabic(GetHexColor(item.ForeColor)) + "' , العرض = " + Str(ConvertWidthIntoTkinterSystem(item.Width)) + ", حجم_الخط =" + Str(item.Font.Size) + " , الطول = " + Str(ConvertHeightIntoTkinterSystem(item.Height)) + ")"
                VbCode += vbCrLf & item.Name & ".تحديد_احداثي_العرض(س = " & Str(item.Left) & " , ص = " & Str(item.Top) & ")"
                VbCode += vbCrLf + vbCrLf
            ElseIf item.GetType.ToString.Replace("System.Windows.Forms.", "") = "TrackBar" Then
                ' TrackBar is written with no width, although its design record keeps one.
                VbCode &= vbCrLf & item.Name + " = مفتاح_صوت( لون_الخلفية = '" + translateColorIntoArabic(GetHexColor(item.BackColor)) + "' , المؤشر = '" + translateCurserIntoArabic(item.Cursor) + "')"
                VbCode += vbCrLf & item.Name & ".تحديد_احداثي_العرض(س = " & Str(item.Left) & " , ص = " & Str(item.Top) & ")"
                VbCode += vbCrLf + vbCrLf
            End If

        Next

        ' The closing call on the window's variable comes after all control blocks.
        VbCode += vbCrLf & innerForm.Name & ".تشغيل_النافذة()"

        Return VbCode
    End Function
    ''' <summary>
    ''' Fills the property panel from innerForm.ActiveControl, then disables the fields that do not
    ''' apply to its type. A control must already be active when this runs; the mouse handlers make
    ''' it active on MouseDown, before Click fires.
    ''' </summary>
    Public Sub ShowProperties()

        ' Every control of this window is first shown and enabled, which undoes whatever the
        ' previous selection disabled, so the type blocks below only need to switch fields off.
        ' Errors from setting Enabled are ignored.
        For Each this As Control In Me.Controls
            this.Visible = True
            Try
                this.Enabled = True
            Catch ex As Exception

            End Try

        Next
        isControl = True

        Dim ItemType As String = innerForm.ActiveControl.GetType.ToString.Replace("System.Windows.Forms.", "")

        ItemVarName.Text = innerForm.ActiveControl.Name

        ItemText.Text = innerForm.ActiveControl.Text
        ItemWidth.Text = innerForm.ActiveControl.Width
        ItemHeight.Text = innerForm.ActiveControl.Height
        itemfontsize.Text = innerForm.ActiveControl.Font.Size

        ' The cursor comes from the value the MouseDown handlers saved. WinForms raises Click
        ' before MouseUp, so at this point the control's own Cursor is still SizeAll.
        itemCorsure.SelectedItem = translateCurserIntoArabic(FormInDesigen.ActiveCountrolCurser)

        ItemBackground.BackColor = innerForm.ActiveControl.BackColor

        BackgroundColorView.Text = translateColorIntoArabic(GetHexColor(innerForm.ActiveControl.BackColor))

        ItemForeColor.BackColor = innerForm.ActiveControl.ForeColor
        FontColorView.Text = translateColorIntoArabic(GetHexColor(innerForm.ActiveControl.ForeColor))

        ItemX.Text = innerForm.ActiveControl.Left
        ItemY.Text = innerForm.ActiveControl.Top

        ' These three types get no editable height. The height box shows the text non, and Ok7 is
        ' disabled so that text is never applied.
        If {"TextBox", "CheckBox", "ComboBox"}.Contains(ItemType) Then
            Ok7.Enabled = False
            ItemHeight.Enabled = False
            ItemHeight.Text = "non"
        End If

        ' For this type the text, fore color and font size fields are locked.
        If ItemType = "PictureBox" Then ''================================== صورة
            Ok5.Enabled = False
            ItemForeColor.Enabled = False
            FontColorView.Text = "non"
            FontColorView.Enabled = False
            itemfontsize.Enabled = False
            Ok3.Enabled = False
            ItemText.Enabled = False
            Ok2.Enabled = False
        End If
        ''=============================================== صندوق اختيارات
        If ItemType = "ComboBox" Then
            Ok2.Enabled = False
            ItemText.Enabled = False

            BackgroundColorView.Enabled = False
            ItemBackground.Enabled = False
            Ok4.Enabled = False

        End If

        If ItemType = "ListBox" Then
            Ok2.Enabled = False
            ItemText.Enabled = False
        End If


        ' ProgressBar also loses the cursor field, since its record stores no cursor.
        If ItemType = "ProgressBar" Then
            itemCorsure.Enabled = False
            Ok10.Enabled = False
        End If

        ' Locks and blanks the text, height, fore color, background and font fields for both bar
        ' types.
        If ItemType = "ProgressBar" Or ItemType = "TrackBar" Then
            ItemText.Enabled = False
            Ok2.Enabled = False
            ItemText.Text = ""

            ItemHeight.Enabled = False
            Ok7.Enabled = False
            ItemHeight.Text = ""

            ItemForeColor.Enabled = False
            FontColorView.Enabled = False
            FontColorView.Text = ""
            Ok5.Enabled = False

            ItemBackground.Enabled = False
            Ok4.Enabled = False
            BackgroundColorView.Enabled = False
            BackgroundColorView.Text = ""

            itemfontsize.Enabled = False
            itemfontsize.Text = ""
            Ok3.Enabled = False
        End If

        ' Runs after the block above and re-enables and refills the background fields for a
        ' TrackBar. Moving it above that block would leave them disabled.
        If ItemType = "TrackBar" Then
            ItemBackground.Enabled = True
            Ok4.Enabled = True
            BackgroundColorView.Enabled = True
            BackgroundColorView.Text = translateColorIntoArabic(GetHexColor(innerForm.ActiveControl.BackColor))
        End If

        ' Font size is locked, matching the CheckBox record, which has no font field.
        If ItemType = "CheckBox" Then
            itemfontsize.Text = ""
            itemfontsize.Enabled = False
            Ok3.Enabled = False
        End If



    End Sub

    ''' <summary>
    ''' Switches the panel to edit the surface itself: everything is shown and enabled, isControl
    ''' becomes False, and the fields are filled from innerForm. X and Y hold the surface window's
    ''' screen Left and Top, so Ok8 and Ok9 then move the window. Fore color and font size are
    ''' disabled, which keeps Ok5, the one handler without an isControl check, out of use in this
    ''' mode.
    ''' </summary>
    Public Sub ShowProForForm()
        For Each this As Control In Me.Controls
            this.Visible = True
            Try
                this.Enabled = True
            Catch ex As Exception

            End Try

        Next

        isControl = False
        ItemVarName.Text = innerForm.Name

        itemCorsure.SelectedItem = translateCurserIntoArabic(innerForm.Cursor)

        ItemText.Text = innerForm.Text
        ItemWidth.Text = innerForm.Width
        ItemHeight.Text = innerForm.Height

        ItemBackground.BackColor = innerForm.BackColor
        BackgroundColorView.Text = translateColorIntoArabic(GetHexColor(innerForm.BackColor))

        FontColorView.Text = "non"

        ItemX.Text = innerForm.Left
        ItemY.Text = innerForm.Top

        Ok5.Enabled = False
        ItemForeColor.Enabled = False
        FontColorView.Enabled = False
        itemfontsize.Enabled = False

    End Sub

    ''' <summary>
    ''' Sets the active control's Text, or in form mode the surface title, which the Form record and
    ''' the window constructor both write.
    ''' </summary>
    Private Sub Ok2_Click(sender As Object, e As EventArgs) Handles Ok2.Click
        If isControl Then
            innerForm.ActiveControl.Text = ItemText.Text
        Else
            innerForm.Text = ItemText.Text
        End If
    End Sub

    ''' <summary>
    ''' Width and height buttons keep the other dimension and build a new Size. The box text is
    ''' converted implicitly, so a non-numeric entry throws InvalidCastException.
    ''' </summary>
    Private Sub Ok6_Click(sender As Object, e As EventArgs) Handles Ok6.Click
        If isControl Then
            innerForm.ActiveControl.Size = New Size(ItemWidth.Text, innerForm.ActiveControl.Height)
        Else
            innerForm.Size = New Size(ItemWidth.Text, innerForm.Height)
        End If
    End Sub

    Private Sub Ok7_Click(sender As Object, e As EventArgs) Handles Ok7.Click
        If isControl Then
            innerForm.ActiveControl.Size = New Size(innerForm.ActiveControl.Width, ItemHeight.Text)
        Else
            innerForm.Size = New Size(innerForm.Width, ItemHeight.Text)
        End If
    End Sub

    ''' <summary>
    ''' For a control, Left is relative to the surface's client area; for the surface itself it is a
    ''' screen coordinate.
    ''' </summary>
    Private Sub Ok8_Click(sender As Object, e As EventArgs) Handles Ok8.Click
        If isControl Then
            innerForm.ActiveControl.Left = ItemX.Text
        Else
            innerForm.Left = ItemX.Text
        End If

    End Sub

    Private Sub Ok9_Click(sender As Object, e As EventArgs) Handles Ok9.Click
        If isControl Then
            innerForm.ActiveControl.Top = ItemY.Text
        Else
            innerForm.Top = ItemY.Text
        End If
    End Sub

    ''' <summary>
    ''' Picks a color in a fully open dialog, applies it to the target chosen by isControl, and
    ''' updates the swatch and the name box to match. Cancelling changes nothing.
    ''' </summary>
    Private Sub ItemBackground_Click(sender As Object, e As EventArgs) Handles ItemBackground.Click

        Dim dlg As ColorDialog = New ColorDialog()
        dlg.FullOpen = True

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            If isControl Then
                innerForm.ActiveControl.BackColor = dlg.Color
            Else
                innerForm.BackColor = dlg.Color
            End If

            ItemBackground.BackColor = dlg.Color
            BackgroundColorView.Text = translateColorIntoArabic(GetHexColor(dlg.Color))

        End If
    End Sub

    ''' <summary>
    ''' Same flow as ItemBackground_Click for the fore color. In form mode it sets the surface's
    ''' ForeColor, which the Form record does not store.
    ''' </summary>
    Private Sub ItemForeColor_Click(sender As Object, e As EventArgs) Handles ItemForeColor.Click
        Dim dlg As ColorDialog = New ColorDialog()
        dlg.FullOpen = True

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If isControl Then
                innerForm.ActiveControl.ForeColor = dlg.Color
            Else
                innerForm.ForeColor = dlg.Color
            End If


            ItemForeColor.BackColor = dlg.Color
            FontColorView.Text = translateColorIntoArabic(GetHexColor(dlg.Color))
        End If
    End Sub

    ''' <summary>
    ''' Renaming changes the variable name GenrateArabicCode writes and the name DeleteItem matches
    ''' against ItemsBox entries.
    ''' </summary>
    Private Sub Ok1_Click(sender As Object, e As EventArgs) Handles Ok1.Click
        If isControl Then
            innerForm.ActiveControl.Name = ItemVarName.Text
        Else
            innerForm.Name = ItemVarName.Text
        End If
        innerForm.UpdateListItems()
    End Sub

    ''' <summary>
    ''' Parses the typed color name through translateColorIntoHtml and ColorTranslator.FromHtml, the
    ''' reverse of how the name box is filled. The parse runs before any assignment, so a value
    ''' FromHtml cannot read throws and nothing changes.
    ''' </summary>
    Private Sub Ok4_Click(sender As Object, e As EventArgs) Handles Ok4.Click
        Dim Color As Color = ColorTranslator.FromHtml(translateColorIntoHtml(BackgroundColorView.Text))
        If isControl Then
            innerForm.ActiveControl.BackColor = Color
        Else
            innerForm.BackColor = Color
        End If
        ItemBackground.BackColor = Color
    End Sub

    ''' <summary>
    ''' Same parse as Ok4, but it always targets the active control; ShowProForForm disables this
    ''' button in form mode.
    ''' </summary>
    Private Sub Ok5_Click(sender As Object, e As EventArgs) Handles Ok5.Click
        Dim Color As Color = ColorTranslator.FromHtml(translateColorIntoHtml(FontColorView.Text))
        innerForm.ActiveControl.ForeColor = Color
        ItemForeColor.BackColor = Color
    End Sub

    ''' <summary>
    ''' Shows a warning once per window, then gives the active control a new tahoma font of the
    ''' typed size. The size is parsed with the current culture, unlike the InvariantCulture parse
    ''' in builed, so the decimal separator expected here depends on system settings. In form mode
    ''' only the list refresh happens.
    ''' </summary>
    Private Sub Ok3_Click(sender As Object, e As EventArgs) Handles Ok3.Click
        If Not showedadvice Then
            showedadvice = True
            MsgBox("التلاعب بحجم الخط لهذا العنصر سيسبب مشاكل في حجم الطول والعرض عند استخراج كود المشروع")
        End If
        If isControl Then
            innerForm.ActiveControl.Font = New Font("tahoma", Convert.ToSingle(itemfontsize.Text), FontStyle.Regular)
        End If
        innerForm.UpdateListItems()
    End Sub

    ''' <summary>
    ''' The combo's Arabic cursor name is turned back into a Cursor by translateCurserIntoVB, the
    ''' reverse of translateCurserIntoArabic, which fills the combo.
    ''' </summary>
    Private Sub Ok10_Click(sender As Object, e As EventArgs) Handles Ok10.Click
        If isControl Then
            innerForm.ActiveControl.Cursor = translateCurserIntoVB(itemCorsure.Text)
        Else
            innerForm.Cursor = translateCurserIntoVB(itemCorsure.Text)
        End If
        innerForm.UpdateListItems()
    End Sub

    ''' <summary>
    ''' Sizes the borderless window around the splash picture, 45 taller and 12 wider, and pins the
    ''' picture to the corner. boot_Tick later restores a sizable border.
    ''' </summary>
    Private Sub Tools_Load(sender As Object, e As EventArgs) Handles Me.Load
        MenuStrip1.ForeColor = Color.White
        Me.Size = bootPict.Size
        Me.Height += 45
        Me.Width += 12
        Me.FormBorderStyle = FormBorderStyle.None

        bootPict.Location = New Point(0, 0)
    End Sub

    ''' <summary>
    ''' Each toolbox button only stores a short type name in innerForm.ChosedClass, spelled like the
    ''' names the generators and builed compare against. No control is created in these handlers.
    ''' </summary>
    Private Sub Adder3_Click(sender As Object, e As EventArgs) Handles Adder3.Click
        innerForm.ChosedClass = "TextBox"
    End Sub

    Private Sub Adder6_Click(sender As Object, e As EventArgs) Handles Adder6.Click
        innerForm.ChosedClass = "Label"
    End Sub

    Private Sub Adder4_Click(sender As Object, e As EventArgs) Handles Adder4.Click
        innerForm.ChosedClass = "RichTextBox"
    End Sub

    Private Sub Adder2_Click(sender As Object, e As EventArgs) Handles Adder2.Click
        innerForm.ChosedClass = "Button"
    End Sub

    Private Sub Adder5_Click_1(sender As Object, e As EventArgs) Handles Adder5.Click
        innerForm.ChosedClass = "CheckBox"
    End Sub

    Private Sub Adder7_Click(sender As Object, e As EventArgs) Handles Adder7.Click
        innerForm.ChosedClass = "PictureBox"
    End Sub

    Private Sub Adder1_Click(sender As Object, e As EventArgs) Handles Adder1.Click
        innerForm.ChosedClass = ""
    End Sub

    Private Sub Adder8_Click(sender As Object, e As EventArgs) Handles Adder8.Click
        innerForm.ChosedClass = "ComboBox"
    End Sub

    Private Sub Adder9_Click(sender As Object, e As EventArgs) Handles Adder9.Click
        innerForm.ChosedClass = "ProgressBar"
    End Sub

    Private Sub Adder10_Click(sender As Object, e As EventArgs) Handles Adder10.Click
        innerForm.ChosedClass = "ListBox"
    End Sub

    Private Sub Adder11_Click(sender As Object, e As EventArgs) Handles Adder11.Click
        innerForm.ChosedClass = "TrackBar"
    End Sub

    ''' <summary>
    ''' Removes the surface control whose Name equals the selected ItemsBox entry, compared
    ''' late-bound through Object. Any exception is swallowed, including the one when nothing is
    ''' selected and SelectedIndex is -1. The button is then hidden and the list refreshed either
    ''' way.
    ''' </summary>
    Public Sub DeleteItem() Handles DeleteItemButton.Click
        Try
            For Each newitem In innerForm.Controls

                If newitem.name = ItemsBox.Items(ItemsBox.SelectedIndex) Then
                    innerForm.Controls.Remove(newitem)
                End If

            Next
        Catch ex As Exception

        End Try
        DeleteItemButton.Visible = False
        innerForm.UpdateListItems()
    End Sub

    ''' <summary>
    ''' Pressing elsewhere on this window, as with Tools_Click and Layout2_Click, hides the delete
    ''' button that ItemsBox_SelectedIndexChanged shows.
    ''' </summary>
    Private Sub Tools_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        DeleteItemButton.Visible = False
    End Sub

    Private Sub ItemsBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ItemsBox.SelectedIndexChanged
        ' Set here because a hidden anchored button keeps a stale distance from the right edge.
        DeleteItemButton.Left = ItemsBox.Right - DeleteItemButton.Width
        DeleteItemButton.Visible = True
    End Sub

    ''' <summary>
    ''' The path is recorded before writing so that autoSave and Run reuse it. The whole script is
    ''' regenerated from the current surface on each save.
    ''' </summary>
    Private Sub حفظباسمToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles حفظباسمToolStripMenuItem.Click
        Dim Save As New SaveFileDialog
        Save.Filter = "A++ File|*.ar"
        If Save.ShowDialog = DialogResult.OK Then
            CodeFileName = Save.FileName
            Dim Writer As New IO.StreamWriter(Save.FileName)
            Writer.Write(GenrateArabicCode())
            Writer.Close()
        End If
    End Sub

    ''' <summary>
    ''' With no script path yet, runs Save As first and launches only if a path was chosen;
    ''' cancelling leaves CodeFileName blank and nothing starts. The path is wrapped in double
    ''' quotes so spaces survive, and Shell returns without waiting for the program.
    ''' </summary>
    Private Sub تشغيلToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تشغيلToolStripMenuItem.Click
        If String.IsNullOrWhiteSpace(CodeFileName) Then
            حفظباسمToolStripMenuItem_Click(Nothing, Nothing)
            If Not String.IsNullOrWhiteSpace(CodeFileName) Then
                Shell("c:/aplus/A++.exe """ & CodeFileName & """")
            End If
            Return
        End If
        ' With a known path, the file on disk is launched as last written by Save As or autoSave;
        ' it is not regenerated here.
        Shell("c:/aplus/A++.exe """ & CodeFileName & """")
    End Sub

    ''' <summary>
    ''' No filter is set, so any file can be chosen and builed interprets it as design text.
    ''' </summary>
    Private Sub فتحتصميمToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpToolStripMenuItem.Click
        Dim open As New OpenFileDialog
        If open.ShowDialog = DialogResult.OK Then
            ' The path is set only after loading succeeds, so autoSave writes neither a partly
            ' loaded layout over this file nor over the file that was open before.
            DesFileName = Nothing
            builed(open.FileName)
            DesFileName = open.FileName
        End If
    End Sub

    ''' <summary>
    ''' The path is recorded before writing, so autoSave keeps this file up to date from then on.
    ''' </summary>
    Private Sub SvToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SvToolStripMenuItem.Click
        Dim save As New SaveFileDialog
        save.Filter = "A++ Designer File|*.des"
        If save.ShowDialog = DialogResult.OK Then
            DesFileName = save.FileName
            File.WriteAllText(save.FileName, GenerateDesigneCode())
        End If
    End Sub

    ''' <summary>
    ''' Advances the splash progress one step per tick until it reads 100. Then it removes the
    ''' splash controls, shows the surface at 450,50, and makes this a maximized sizable window with
    ''' a minimum of 800 by 680. Stopping the timer ensures this runs once.
    ''' </summary>
    Private Sub boot_Tick(sender As Object, e As EventArgs) Handles boot.Tick
        If Not bootProgress.Value = 100 Then
            bootProgress.Value += 1
        Else
            Me.Controls.Remove(bootPict)
            Me.Controls.Remove(bootProgress)
            innerForm.Show()
            innerForm.Left = 450
            innerForm.Top = 50
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.WindowState = Windows.Forms.FormWindowState.Maximized
            Me.MinimumSize = New Size(800, 680)
            boot.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Relies on Item_MouseDown having already made the sender active, since MouseDown precedes
    ''' Click.
    ''' </summary>
    Public Sub Item_Click(sender As Object, e As EventArgs)
        ShowProperties()
    End Sub

    ''' <summary>
    ''' Makes the clicked Label active before filling the panel, so the panel always shows this
    ''' Label.
    ''' </summary>
    Public Sub Label_Click(sender As Object, e As EventArgs)
        Dim temLabel As Label = sender
        innerForm.ActiveControl = temLabel
        ShowProperties()
    End Sub

    ''' <summary>
    ''' Same steps as Item_MouseDown, with the sender cast to Label first.
    ''' </summary>
    Public Sub Label_MouseDown(sender As Object, e As MouseEventArgs)

        Dim temLabel As Label = sender
        innerForm.ActiveControl = temLabel

        If e.Button = MouseButtons.Right Then
            innerForm.ActiveControl.Capture = True
        End If

        FormInDesigen.ActiveCountrolCurser = innerForm.ActiveControl.Cursor
        innerForm.ActiveControl.Cursor = Cursors.SizeAll

    End Sub

    ''' <summary>
    ''' Makes the pressed control active and captures the mouse only for the right button, so
    ''' MouseMove drags on a right press. It saves the control's cursor in
    ''' FormInDesigen.ActiveCountrolCurser and then shows SizeAll. MouseUp restores from that saved
    ''' value, so only one saved cursor exists at a time.
    ''' </summary>
    Public Sub Item_MouseDown(sender As Object, e As MouseEventArgs)
        innerForm.ActiveControl = sender

        If e.Button = MouseButtons.Right Then
            innerForm.ActiveControl.Capture = True
        End If

        FormInDesigen.ActiveCountrolCurser = innerForm.ActiveControl.Cursor
        innerForm.ActiveControl.Cursor = Cursors.SizeAll

    End Sub

    Public Sub Item_MouseMove(sender As Object, e As MouseEventArgs)

        ' Only the pressed control, which MouseDown made active, holds the capture. Hovering
        ' reads no ActiveControl, which is Nothing after builed.
        If sender.Capture Then
            ' The offset is the pointer's distance from the control's centre, so each move
            ' re-centres the control under the pointer. A 100 by 40 control pressed at (70,25)
            ' moves 20 right and 5 down.
            Dim dX = CInt(e.X - innerForm.ActiveControl.Width / 2)
            Dim dY = CInt(e.Y - innerForm.ActiveControl.Height / 2)

            innerForm.ActiveControl.Location = New Point(innerForm.ActiveControl.Location.X + dX, innerForm.ActiveControl.Location.Y + dY)
        End If
    End Sub

    ''' <summary>
    ''' Releases capture and restores the cursor saved at MouseDown, acting on ActiveControl rather
    ''' than the sender.
    ''' </summary>
    Public Sub Item_MouseUp(sender As Object, e As MouseEventArgs)
        innerForm.ActiveControl.Capture = False
        innerForm.ActiveControl.Cursor = FormInDesigen.ActiveCountrolCurser
    End Sub

    ' Where the splash was grabbed, relative to the window, so the drag keeps that point under
    ' the pointer.
    Dim X, Y As Integer
    Private Sub bootPict_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles bootPict.MouseDown
        X = MousePosition.X - Left
        Y = MousePosition.Y - Top
    End Sub

    Private Sub bootPict_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles bootPict.MouseMove
        ' Moves the window only while the left button is held.
        If (e.Button = MouseButtons.Left) Then
            Dim mousePoint As Point = MousePosition
            mousePoint.X -= X
            mousePoint.Y -= Y
            Me.Location = mousePoint
            ' DoEvents handles pending messages, such as paints, before the next move arrives.
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Each tick rewrites both outputs from the current surface when their paths are set, the
    ''' design file first. Write errors, such as a locked file, are ignored, and the next tick
    ''' simply tries again.
    ''' </summary>
    Private Sub autoSave_Tick(sender As Object, e As EventArgs) Handles autoSave.Tick
        If Not String.IsNullOrWhiteSpace(DesFileName) Then
            Try
                Dim Writer As New IO.StreamWriter(DesFileName)
                Writer.Write(GenerateDesigneCode())
                Writer.Close()
            Catch ex As Exception

            End Try

        End If

        If Not String.IsNullOrWhiteSpace(CodeFileName) Then
            Try
                Dim Writer As New IO.StreamWriter(CodeFileName)
                Writer.Write(GenrateArabicCode())
                Writer.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub Layout2_Click(sender As Object, e As EventArgs) Handles Layout2.Click
        DeleteItemButton.Visible = False
    End Sub

    Private Sub Tools_Click(sender As Object, e As EventArgs) Handles Me.Click
        DeleteItemButton.Visible = False
    End Sub

    ''' <summary>
    ''' Shows a fixed about message.
    ''' </summary>
    Private Sub عنالاداةToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles عنالاداةToolStripMenuItem.Click
        MsgBox("تم تطوير هذه الاداة بواسطة شركة selrolor سوفتوير")
    End Sub
End Class
