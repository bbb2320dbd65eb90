Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches the designer as the program joins it: the Tools default instance, its innerForm, and
''' the private handlers that its controls and menus call.
''' </summary>
Friend Module Designer
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>A fresh Tools default instance, as My.Forms gives the program.</summary>
    Friend Function NewTools() As ADesigner.Tools
        ADesigner.My.MyProject.Forms.Tools = Nothing
        Return ADesigner.My.MyProject.Forms.Tools
    End Function

    Friend Function Surface(tools As ADesigner.Tools) As ADesigner.FormInDesigen
        Return Field(tools, "innerForm")
    End Function

    Friend Function Field(target As Object, name As String) As Object
        Dim type = target.GetType()
        While type.GetField(name, Hidden) Is Nothing
            type = type.BaseType
        End While
        Return type.GetField(name, Hidden).GetValue(target)
    End Function

    ''' <summary>Calls a private handler, such as Ok6_Click, with no sender.</summary>
    Friend Sub Handle(tools As ADesigner.Tools, handler As String)
        tools.GetType().GetMethod(handler, Hidden).Invoke(tools, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>Raises an event of a control through its protected On method, as a user would.</summary>
    Friend Sub Raise(control As Control, onEvent As String, args As EventArgs)
        GetType(Control).GetMethod(onEvent, Hidden).Invoke(control, {args})
    End Sub

    Friend Function Press(x As Integer, y As Integer, Optional button As MouseButtons = MouseButtons.Left) As MouseEventArgs
        Return New MouseEventArgs(button, 1, x, y, 0)
    End Function

    ''' <summary>The toolbox entries that place a control, Button (Adder2) to TrackBar (Adder11).</summary>
    Friend Function Adders(tools As ADesigner.Tools) As Label()
        Return {tools.Adder2, tools.Adder3, tools.Adder4, tools.Adder5, tools.Adder6, tools.Adder7,
                tools.Adder8, tools.Adder9, tools.Adder10, tools.Adder11}
    End Function

    ''' <summary>
    ''' Places a control of the toolbox entry's kind at (x, y) and returns it.
    ''' </summary>
    Friend Function Place(tools As ADesigner.Tools, adder As Control, x As Integer, y As Integer) As Control
        Raise(adder, "OnClick", EventArgs.Empty)
        Dim form = Surface(tools)
        Raise(form, "OnMouseDown", Press(x, y))
        Return form.Controls(form.Controls.Count - 1)
    End Function

    ''' <summary>
    ''' Runs an action while answering each modal dialog it opens: a file dialog gets the answer
    ''' as its file name (Nothing cancels it), a colour dialog takes the answer as its colour, and a
    ''' message box is closed. Returns the text of the last message box.
    ''' </summary>
    Friend Function Answering(answer As Object, action As Action) As String
        Dim said As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each form As Form In Application.OpenForms
                    If form.GetType().DeclaringType Is GetType(CommonDialog) Then
                        Dim dialog = Field(form, "owner")
                        If TypeOf dialog Is ColorDialog Then
                            dialog.Color = answer
                            Field(dialog, "okButton").PerformClick()
                        Else
                            Field(dialog, "fileNameComboBox").Text = answer
                            Field(dialog, If(answer Is Nothing, "cancelButton", "openSaveButton")).PerformClick()
                        End If
                        Return
                    ElseIf form.GetType().Name = "MessageBoxForm" Then
                        said = Field(form, "msgbox_text")
                        form.Close()
                        Return
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return said
    End Function

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (display As IntPtr) As IntPtr
    Private Declare Function XQueryTree Lib "libX11.so.6" (display As IntPtr, window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    Private Declare Function XFetchName Lib "libX11.so.6" (display As IntPtr, window As IntPtr, ByRef name As IntPtr) As Integer
    Private Declare Ansi Function XInternAtom Lib "libX11.so.6" (display As IntPtr, name As String, onlyIfExists As Boolean) As IntPtr
    Private Declare Function XSendEvent Lib "libX11.so.6" (display As IntPtr, window As IntPtr, propagate As Boolean, mask As IntPtr, xevent As Long()) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer

    ''' <summary>
    ''' Asks another program's top-level window with this title to close, as a window manager's
    ''' close button does (WM_DELETE_WINDOW). Returns False while no such window is shown.
    ''' </summary>
    Friend Function CloseWindow(title As String) As Boolean
        Dim display = XOpenDisplay(IntPtr.Zero)
        Try
            Dim root, parent, children As IntPtr, count As Integer
            XQueryTree(display, XDefaultRootWindow(display), root, parent, children, count)
            For i = 0 To count - 1
                Dim window = Marshal.ReadIntPtr(children, i * IntPtr.Size)
                Dim name As IntPtr
                If XFetchName(display, window, name) <> 0 AndAlso Marshal.PtrToStringAnsi(name) = title Then
                    ' An XEvent as 24 longs: ClientMessage (33), serial, send_event, display,
                    ' window, message_type, format 32, then the data.
                    Dim message As Long() = New Long(23) {}
                    message(0) = 33 : message(2) = 1 : message(3) = display : message(4) = window
                    message(5) = XInternAtom(display, "WM_PROTOCOLS", False) : message(6) = 32
                    message(7) = XInternAtom(display, "WM_DELETE_WINDOW", False)
                    XSendEvent(display, window, False, IntPtr.Zero, message)
                    Return True
                End If
            Next
            Return False
        Finally
            XCloseDisplay(display)
        End Try
    End Function
End Module
