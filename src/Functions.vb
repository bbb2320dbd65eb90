''' <summary>
''' Converts between the designer's values and text forms: pixel sizes into Tkinter width and height
''' units, colours to and from "#RRGGBB" hex, hex digits to and from Arabic letters, text escaped
''' for the .des format, and cursors among Windows Forms values, Arabic names and Tk cursor names.
''' All members are Shared and keep no state. The Arabic cursor names are what link the three cursor
''' converters.
''' </summary>
Public Class Functions
    ''' <summary>
    ''' Scales by 35/300, then adds a step that grows with the size band; a boundary value falls in
    ''' the lower band, so 100 gets +3. Example: 60 gives 7 + 1 = 8, and 250 gives round(29.17) = 29
    ''' plus round(12.5) - 1 = 11 (Math.Round rounds half to even), so 40.
    ''' </summary>
    Public Shared Function ConvertWidthIntoTkinterSystem(ByVal i As Double) As Double
        If i <= 65 Then
            Return Math.Round(i * (35 / 300)) + 1
        ElseIf i > 65 And i <= 90 Then
            Return Math.Round(i * (35 / 300)) + 2
        ElseIf i > 90 And i <= 100 Then
            Return Math.Round(i * (35 / 300)) + 3
        ElseIf i >= 100 And i <= 120 Then
            Return Math.Round(i * (35 / 300)) + 4
        ElseIf i >= 120 And i <= 130 Then
            Return Math.Round(i * (35 / 300)) + 5
        ElseIf i > 130 And i <= 150 Then
            Return Math.Round(i * (35 / 300)) + 6
        ElseIf i > 150 And i <= 185 Then
            Return Math.Round(i * (35 / 300)) + 7
        ElseIf i > 185 And i <= 200 Then
            Return Math.Round(i * (35 / 300)) + 8
        ElseIf i > 200 Then
            Return Math.Round(i * (35 / 300)) + (Math.Round(i / 20) - 1)
        End If
    End Function
    ''' <summary>
    ''' Scales by 3/50, adding round(i/50) - 1 from 100 up: 50 gives 3, and 150 gives 9 + 2 = 11.
    ''' </summary>
    Public Shared Function ConvertHeightIntoTkinterSystem(i)
        If i >= 100 Then
            Return Math.Round(i * (3 / 50)) + (Math.Round(i / 50) - 1)
        Else
            Return Math.Round(i * (3 / 50))
        End If
    End Function
    Public Shared Function HexToColor(ByVal hexValue) As Color
        ' Needs exactly '#' plus six hex digits: "#1A2B3C" gives red 26, green 43 and blue 60 with
        ' full alpha, while non-hex digits make Convert throw.
        If hexValue.Length <> 7 OrElse hexValue(0) <> "#" Then
            Throw New ArgumentException("Invalid hex value.")
        End If
        Dim r As Integer = Convert.ToInt32(hexValue.Substring(1, 2), 16)
        Dim g As Integer = Convert.ToInt32(hexValue.Substring(3, 2), 16)
        Dim b As Integer = Convert.ToInt32(hexValue.Substring(5, 2), 16)
        Return Color.FromArgb(r, g, b)
    End Function
    Public Shared Function GetHexColor(ByVal color As Color) As String
        Return String.Format("#{0:X2}{1:X2}{2:X2}", color.R, color.G, color.B)
    End Function
    Public Shared Function translateColorIntoHtml(ByVal Color As String)
        ' The '#' is added unconditionally and a doubled "##" collapsed, so input with or without
        ' a leading '#' works; the digits come out lowercase.
        Return ("#" & Color.Replace("ا", "a").Replace("ب", "b").Replace("ج", "c").Replace("د", "d").Replace("ه", "e").Replace("و", "f")).Replace("##", "#")
    End Function
    Public Shared Function translateColorIntoArabic(ByVal Color As String)
        Return Color.ToUpper().Replace("#", "").Replace("A", "ا").Replace("B", "ب").Replace("C", "ج").Replace("D", "د").Replace("E", "ه").Replace("F", "و")
    End Function
    ''' <summary>
    ''' Keeps a text out of the .des separators: "%", "|" and vbCr become "%25", "%7C" and "%0D".
    ''' translateDesIntoText reverses it.
    ''' </summary>
    Public Shared Function translateTextIntoDes(ByVal Text As String) As String
        Return Text.Replace("%", "%25").Replace("|", "%7C").Replace(vbCr, "%0D")
    End Function
    Public Shared Function translateDesIntoText(ByVal Text As String) As String
        ' Reverses the escapes with %25 last, so "a%257C" becomes "a%7C" rather than "a|".
        Return Text.Replace("%0D", vbCr).Replace("%7C", "|").Replace("%25", "%")
    End Function
    Public Shared Function translateCurserIntoArabic(ByVal curser)
        Select Case curser
            Case Cursors.Default
                Return "عادي"
            Case Cursors.WaitCursor
                Return "تحميل"
            Case Cursors.Cross
                Return "اضافة"
            Case Cursors.SizeAll
                Return "تحريك"
            Case Else
                Return "عادي"
        End Select
    End Function
    Public Shared Function translateCurserIntoEnglish(ByVal curser As String)
        If curser = "عادي" Then Return "arrow"
        Return curser.Replace("اضافة", "tcross").Replace("تحميل", "watch").Replace("تحريك", "fleur").Replace("قلب", "heart")
    End Function
    Public Shared Function translateCurserIntoVB(ByVal curser)
        ' Empty text and any unknown name give Cursors.Default, including the fifth name that
        ' translateCurserIntoEnglish handles.
        If curser = "عادي" Or curser = "" Then
            Return Cursors.Default
        End If
        Select Case curser
            Case "تحميل"
                Return Cursors.WaitCursor
            Case "اضافة"
                Return Cursors.Cross
            Case "تحريك"
                Return Cursors.SizeAll
            Case Else
                Return Cursors.Default
        End Select
    End Function
End Class
