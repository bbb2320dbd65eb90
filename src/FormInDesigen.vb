''' <summary>
''' Turns the form into a design surface. A mouse-down on empty space creates the control type named
''' in ChosedClass at the click point, gives it a numbered name and a default look, and wires it to
''' the shared drag and click handlers. A right-button press on a placed control captures the mouse
''' so that Item_MouseMove drags it. Item_MouseUp then releases the capture and puts back the cursor
''' saved in ActiveCountrolCurser. Clicks call into Tools after mouse-down has set ActiveControl,
''' and every mouse-down on the form refreshes Tools.ItemsBox from Me.Controls.
''' </summary>
Public Class FormInDesigen
    ''' <summary>
    ''' Control type to place on the next mouse-down on the form; it is compared against fixed type
    ''' names there and cleared after each placement, so one choice places one control.
    ''' </summary>
    Public ChosedClass As String
    ''' <summary>
    ''' Cursor the pressed control had before mouse-down switched it to the move cursor; mouse-up
    ''' puts it back. It is Shared, so every instance of this form uses one saved value.
    ''' </summary>
    Public Shared ActiveCountrolCurser As Cursor
    ''' <summary>
    ''' Running number appended to every new control's name, with one counter for all types, so
    ''' names differ even across types: the third control placed gets 2 whatever its type.
    ''' </summary>
    Dim Items As Integer = 0
    ''' <summary>
    ''' Rebuilds the list from scratch rather than appending, so removed or renamed controls never
    ''' linger; items follow the order of Me.Controls and each name is read late-bound from an
    ''' Object.
    ''' </summary>
    Public Sub UpdateListItems()
        'clear Listbox
        Tools.ItemsBox.Items.Clear()
        'store object name in listbox
        For Each i As Object In Me.Controls
            Tools.ItemsBox.Items.Add(i.name)
        Next
    End Sub
    ''' <summary>
    ''' Handles Click for every placed type except labels; mouse-down has already made the sender
    ''' the ActiveControl, since Windows Forms raises MouseDown before Click.
    ''' </summary>
    Public Sub Item_Click(sender As Object, e As System.EventArgs)
        Tools.ShowProperties()
    End Sub
    ''' <summary>
    ''' Label counterpart of Item_Click: it casts the sender to Label and makes it ActiveControl
    ''' itself before calling Tools, so a sender of any other type fails at the cast.
    ''' </summary>
    Public Sub Label_Click(sender As Object, e As System.EventArgs)
        Dim temLabel As Label = sender
        Me.ActiveControl = temLabel
        Tools.ShowProperties()
    End Sub
    ''' <summary>
    ''' Same steps as Item_MouseDown through a Label cast: only the right button captures the mouse,
    ''' so only a right-button drag moves the label, while any button swaps in the move cursor.
    ''' </summary>
    Public Sub Label_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Dim temLabel As Label = sender
        Me.ActiveControl = temLabel
        If e.Button = MouseButtons.Right Then
            Me.ActiveControl.Capture = True
        End If
        ActiveCountrolCurser = Me.ActiveControl.Cursor
        Me.ActiveControl.Cursor = Cursors.SizeAll
    End Sub
    ''' <summary>
    ''' Marks the pressed control as active and saves its cursor before showing the move cursor;
    ''' capture is taken only for the right button, and that capture is what lets Item_MouseMove
    ''' act.
    ''' </summary>
    Public Sub Item_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Me.ActiveControl = sender
        If e.Button = MouseButtons.Right Then
            Me.ActiveControl.Capture = True
        End If
        ActiveCountrolCurser = Me.ActiveControl.Cursor
        Me.ActiveControl.Cursor = Cursors.SizeAll
    End Sub
    Public Sub Item_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        ' Only a control captured by a right-button mouse-down moves; ordinary pointer movement
        ' over it does nothing.
        If sender.Capture = True Then
            Dim dX, dY As Integer
            ' e.X and e.Y are relative to the captured control, so subtracting half its size gives
            ' the pointer's offset from the control's centre, and the control shifts by that
            ' offset to bring its centre under the pointer. Example: a 60 by 50 button with the
            ' pointer at (40, 10) gets dX = 10 and dY = -15, so it moves 10 right and 15 up.
            dX = e.X - (Me.ActiveControl.Width / 2)
            dY = e.Y - (Me.ActiveControl.Height / 2)

            Me.ActiveControl.Location = New Point(Me.ActiveControl.Location.X + dX,
                                                  Me.ActiveControl.Location.Y + dY)
        End If
    End Sub
    Public Sub Item_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        ' Runs for any button, so a left click also gets its saved cursor back even though it
        ' never took capture.
        Me.ActiveControl.Capture = False
        Me.ActiveControl.Cursor = ActiveCountrolCurser

    End Sub
    ''' <summary>
    ''' Places a control only when ChosedClass holds one of the listed type names; for an empty or
    ''' other value nothing is added, but the list is still refreshed. Every branch repeats one
    ''' pattern: numbered name, click position, hand cursor, handlers, add, make active, clear
    ''' ChosedClass.
    ''' </summary>
    Public Sub FormInDesign_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim mouseposition As New Point(e.X, e.Y)
        Select Case ChosedClass
            Case "Button"
                Dim addItem As New Button
                ' Str puts a leading space before a non-negative number, which Replace strips, so
                ' with Items = 3 the name is the prefix followed directly by 3; the counter is
                ' bumped right after so the next name differs.
                addItem.Name = ("زر" & Str(Items)).Replace(" ", "")
                Items += 1
                addItem.Location = mouseposition
                addItem.Text = "زر"
                addItem.Cursor = Cursors.Hand
                addItem.FlatStyle = Windows.Forms.FlatStyle.Popup
                addItem.ForeColor = Color.White
                addItem.BackColor = Color.FromArgb(34, 151, 221)
                addItem.Width = 60
                addItem.Height = 50
                AddHandler addItem.MouseUp, AddressOf Item_MouseUp
                AddHandler addItem.MouseMove, AddressOf Item_MouseMove
                AddHandler addItem.MouseDown, AddressOf Item_MouseDown
                AddHandler addItem.Click, AddressOf Item_Click
                ' Adding before setting ActiveControl matters, because the form accepts only one
                ' of its own child controls as ActiveControl.
                Me.Controls.Add(addItem)
                Me.ActiveControl = addItem
                ChosedClass = ""


            Case "TextBox"
                Dim addItem As New TextBox
                addItem.Name = ("حقل_نص" & Str(Items)).Replace(" ", "")
                Items += 1
                addItem.Location = mouseposition
                addItem.Cursor = Cursors.Hand
                AddHandler addItem.MouseDown, AddressOf Item_MouseDown
                AddHandler addItem.MouseMove, AddressOf Item_MouseMove
                AddHandler addItem.MouseUp, AddressOf Item_MouseUp
                AddHandler addItem.Click, AddressOf Item_Click
                Me.Controls.Add(addItem)
                Me.ActiveControl = addItem
                ChosedClass = ""


            Case "Label"
                Dim addItem As New Label
                addItem.Name = ("ملصق" & Str(Items)).Replace(" ", "")
                Items += 1
                addItem.Text = "ملصق نص"
                ' The background copies the form's colour at placement time, so the label blends
                ' into the form until either colour changes.
                addItem.BackColor = Me.BackColor
                addItem.Location = mouseposition
                addItem.Cursor = Cursors.Hand
                AddHandler addItem.MouseUp, AddressOf Item_MouseUp
                AddHandler addItem.MouseMove, AddressOf Item_MouseMove
                ' Labels get their own mouse-down and click handlers but share the move and up
                ' handlers with the other controls.
                AddHandler addItem.MouseDown, AddressOf Label_MouseDown
                AddHandler addItem.Click, AddressOf Label_Click
                Me.Controls.Add(addItem)
                Me.ActiveControl = addItem
                ChosedClass = ""


            Case "RichTextBox"
                Dim addItem As New RichTextBox
                addItem.Name = ("مربع_ادخال" & Str(Items)).Replace(" ", "")
                Items += 1
                addItem.BorderStyle = BorderStyle.None
                addItem.Location = mouseposition
                addItem.Cursor = Cursors.Hand
                AddHandler addItem.MouseUp, AddressOf Item_MouseUp
                AddHandler addItem.MouseMove, AddressOf Item_MouseMove
                AddHandler addItem.MouseDown, AddressOf Item_MouseDown
                AddHandler addItem.Click, AddressOf Item_Click
                Me.Controls.Add(addItem)
                Me.ActiveControl = addItem
                ChosedClass = ""

            Case "CheckBox"
                Dim addItem As New CheckBox
                addItem.Name = ("مربع_اختيار" & Str(Items)).Replace(" ", "")
                Items += 1
                addItem.Text = "مربع اختيار"
                addItem.Location = mouseposition
                addItem.Cursor = Cursors.Hand
                AddHandler addItem.MouseUp, AddressOf Item_MouseUp
                AddHandler addItem.MouseMove, AddressOf Item_MouseMove
                AddHandler addItem.MouseDown, AddressOf Item_MouseDown
                AddHandler addItem.Click, AddressOf Item_Click
                Me.Controls.Add(addItem)
                Me.ActiveControl = addItem
                ChosedClass = ""

            Case "PictureBox"
                Dim addItem As New PictureBox
                addItem.Name = ("صورة" & Str(Items)).Replace(" ", "")
                Items += 1
                addItem.Location = mouseposition
                addItem.Cursor = Cursors.Hand
                addItem.BackColor = Color.Gray
                AddHandler addItem.MouseUp, AddressOf Item_MouseUp
                AddHandler addItem.MouseMove, AddressOf Item_MouseMove
                AddHandler addItem.MouseDown, AddressOf Item_MouseDown
                AddHandler addItem.Click, AddressOf Item_Click
                Me.Controls.Add(addItem)
                Me.ActiveControl = addItem
                ChosedClass = ""

            Case "ComboBox"
                Dim addItem As New ComboBox
                addItem.Name = ("صندوق_اختيارات" & Str(Items)).Replace(" ", "")
                Items += 1
                addItem.Location = mouseposition
                addItem.Cursor = Cursors.Hand
                AddHandler addItem.MouseUp, AddressOf Item_MouseUp
                AddHandler addItem.MouseMove, AddressOf Item_MouseMove
                AddHandler addItem.MouseDown, AddressOf Item_MouseDown
                AddHandler addItem.Click, AddressOf Item_Click
                Me.Controls.Add(addItem)
                Me.ActiveControl = addItem
                ChosedClass = ""

            Case "ProgressBar"
                Dim addItem As New ProgressBar
                addItem.Name = ("شريط_تحميل" & Str(Items)).Replace(" ", "")
                Items += 1
                addItem.Location = mouseposition
                addItem.Cursor = Cursors.Hand
                AddHandler addItem.MouseUp, AddressOf Item_MouseUp
                AddHandler addItem.MouseMove, AddressOf Item_MouseMove
                AddHandler addItem.MouseDown, AddressOf Item_MouseDown
                AddHandler addItem.Click, AddressOf Item_Click
                Me.Controls.Add(addItem)
                Me.ActiveControl = addItem
                ChosedClass = ""

            Case "ListBox"
                Dim addItem As New ListBox
                addItem.Name = ("عارض_القوائم" & Str(Items)).Replace(" ", "")
                Items += 1
                addItem.Location = mouseposition
                addItem.Cursor = Cursors.Hand
                AddHandler addItem.MouseUp, AddressOf Item_MouseUp
                AddHandler addItem.MouseMove, AddressOf Item_MouseMove
                AddHandler addItem.MouseDown, AddressOf Item_MouseDown
                AddHandler addItem.Click, AddressOf Item_Click
                Me.Controls.Add(addItem)
                Me.ActiveControl = addItem
                ChosedClass = ""

            Case "TrackBar"
                Dim addItem As New TrackBar
                addItem.Name = ("مفتاح_صوت" & Str(Items)).Replace(" ", "")
                Items += 1
                addItem.Location = mouseposition
                addItem.Cursor = Cursors.Hand
                AddHandler addItem.MouseUp, AddressOf Item_MouseUp
                AddHandler addItem.MouseMove, AddressOf Item_MouseMove
                AddHandler addItem.MouseDown, AddressOf Item_MouseDown
                AddHandler addItem.Click, AddressOf Item_Click
                Me.Controls.Add(addItem)
                Me.ActiveControl = addItem
                ChosedClass = ""

        End Select
        UpdateListItems()
    End Sub

    ''' <summary>
    ''' Double-clicking empty form space goes to Tools for the form itself, while clicks on placed
    ''' controls go through ShowProperties.
    ''' </summary>
    Private Sub FormInDesign_DoubleClick(sender As Object, e As System.EventArgs) Handles Me.DoubleClick
        Tools.ShowProForForm()
    End Sub

    Private Sub FormInDesigen_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The form's Name is set to a fixed value on each load, replacing whatever the designer
        ' gave it.
        Me.Name = "تطبيق"
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, so closing this window ends the program.
    ''' </summary>
    Private Sub FormInDesigen_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
End Class
