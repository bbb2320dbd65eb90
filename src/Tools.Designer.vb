<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tools
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tools))
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Adder2 = New System.Windows.Forms.Label()
        Me.Adder3 = New System.Windows.Forms.Label()
        Me.Adder4 = New System.Windows.Forms.Label()
        Me.Adder5 = New System.Windows.Forms.Label()
        Me.Adder6 = New System.Windows.Forms.Label()
        Me.Adder7 = New System.Windows.Forms.Label()
        Me.Adder1 = New System.Windows.Forms.Label()
        Me.Adder8 = New System.Windows.Forms.Label()
        Me.Adder9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ItemForeColor = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.FontColorView = New System.Windows.Forms.TextBox()
        Me.BackgroundColorView = New System.Windows.Forms.TextBox()
        Me.ItemHeight = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ItemY = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ItemWidth = New System.Windows.Forms.TextBox()
        Me.ItemX = New System.Windows.Forms.TextBox()
        Me.ItemBackground = New System.Windows.Forms.Button()
        Me.Ok5 = New System.Windows.Forms.Button()
        Me.Ok4 = New System.Windows.Forms.Button()
        Me.Ok7 = New System.Windows.Forms.Button()
        Me.ItemVarName = New System.Windows.Forms.TextBox()
        Me.itemfontsize = New System.Windows.Forms.TextBox()
        Me.Ok9 = New System.Windows.Forms.Button()
        Me.ItemText = New System.Windows.Forms.TextBox()
        Me.Ok8 = New System.Windows.Forms.Button()
        Me.Ok1 = New System.Windows.Forms.Button()
        Me.Ok3 = New System.Windows.Forms.Button()
        Me.Ok6 = New System.Windows.Forms.Button()
        Me.Ok2 = New System.Windows.Forms.Button()
        Me.Layout1 = New System.Windows.Forms.PictureBox()
        Me.Layout2 = New System.Windows.Forms.PictureBox()
        Me.Adder10 = New System.Windows.Forms.Label()
        Me.Adder11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ItemsBox = New System.Windows.Forms.ListBox()
        Me.DeleteItemButton = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ملفToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.حفظباسمToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.تشغيلToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.عنالاداةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Ok10 = New System.Windows.Forms.Button()
        Me.itemCorsure = New System.Windows.Forms.ComboBox()
        Me.bootPict = New System.Windows.Forms.PictureBox()
        Me.boot = New System.Windows.Forms.Timer(Me.components)
        Me.bootProgress = New System.Windows.Forms.ProgressBar()
        Me.autoSave = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Layout1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.bootPict, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label100
        '
        Me.Label100.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label100.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.Label100.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Location = New System.Drawing.Point(-2, -2)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(991, 37)
        Me.Label100.TabIndex = 10
        Me.Label100.Text = "   A + + Apps Designer"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Adder2
        '
        Me.Adder2.AutoSize = True
        Me.Adder2.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder2.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder2.ForeColor = System.Drawing.Color.White
        Me.Adder2.Location = New System.Drawing.Point(113, 95)
        Me.Adder2.Name = "Adder2"
        Me.Adder2.Size = New System.Drawing.Size(68, 26)
        Me.Adder2.TabIndex = 11
        Me.Adder2.Text = "زر عادي"
        '
        'Adder3
        '
        Me.Adder3.AutoSize = True
        Me.Adder3.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder3.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder3.ForeColor = System.Drawing.Color.White
        Me.Adder3.Location = New System.Drawing.Point(86, 132)
        Me.Adder3.Name = "Adder3"
        Me.Adder3.Size = New System.Drawing.Size(97, 26)
        Me.Adder3.TabIndex = 11
        Me.Adder3.Text = "حقل ادخال"
        '
        'Adder4
        '
        Me.Adder4.AutoSize = True
        Me.Adder4.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder4.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder4.ForeColor = System.Drawing.Color.White
        Me.Adder4.Location = New System.Drawing.Point(85, 172)
        Me.Adder4.Name = "Adder4"
        Me.Adder4.Size = New System.Drawing.Size(98, 26)
        Me.Adder4.TabIndex = 11
        Me.Adder4.Text = "مربع ادخال"
        '
        'Adder5
        '
        Me.Adder5.AutoSize = True
        Me.Adder5.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder5.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder5.ForeColor = System.Drawing.Color.White
        Me.Adder5.Location = New System.Drawing.Point(86, 215)
        Me.Adder5.Name = "Adder5"
        Me.Adder5.Size = New System.Drawing.Size(97, 26)
        Me.Adder5.TabIndex = 11
        Me.Adder5.Text = "مربع تحقق"
        '
        'Adder6
        '
        Me.Adder6.AutoSize = True
        Me.Adder6.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder6.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder6.ForeColor = System.Drawing.Color.White
        Me.Adder6.Location = New System.Drawing.Point(119, 253)
        Me.Adder6.Name = "Adder6"
        Me.Adder6.Size = New System.Drawing.Size(62, 26)
        Me.Adder6.TabIndex = 11
        Me.Adder6.Text = "ملصق"
        '
        'Adder7
        '
        Me.Adder7.AutoSize = True
        Me.Adder7.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder7.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder7.ForeColor = System.Drawing.Color.White
        Me.Adder7.Location = New System.Drawing.Point(125, 290)
        Me.Adder7.Name = "Adder7"
        Me.Adder7.Size = New System.Drawing.Size(56, 26)
        Me.Adder7.TabIndex = 11
        Me.Adder7.Text = "صورة"
        '
        'Adder1
        '
        Me.Adder1.AutoSize = True
        Me.Adder1.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder1.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder1.ForeColor = System.Drawing.Color.White
        Me.Adder1.Location = New System.Drawing.Point(118, 60)
        Me.Adder1.Name = "Adder1"
        Me.Adder1.Size = New System.Drawing.Size(65, 26)
        Me.Adder1.TabIndex = 11
        Me.Adder1.Text = "لا شيئ"
        '
        'Adder8
        '
        Me.Adder8.AutoSize = True
        Me.Adder8.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder8.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder8.ForeColor = System.Drawing.Color.White
        Me.Adder8.Location = New System.Drawing.Point(47, 327)
        Me.Adder8.Name = "Adder8"
        Me.Adder8.Size = New System.Drawing.Size(136, 26)
        Me.Adder8.TabIndex = 11
        Me.Adder8.Text = "صندوق اختيارات"
        '
        'Adder9
        '
        Me.Adder9.AutoSize = True
        Me.Adder9.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder9.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder9.ForeColor = System.Drawing.Color.White
        Me.Adder9.Location = New System.Drawing.Point(65, 364)
        Me.Adder9.Name = "Adder9"
        Me.Adder9.Size = New System.Drawing.Size(116, 26)
        Me.Adder9.TabIndex = 11
        Me.Adder9.Text = "شريط تحميل"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(904, 238)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "لون الخط"
        '
        'ItemForeColor
        '
        Me.ItemForeColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemForeColor.Enabled = False
        Me.ItemForeColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ItemForeColor.ForeColor = System.Drawing.Color.Silver
        Me.ItemForeColor.Location = New System.Drawing.Point(786, 231)
        Me.ItemForeColor.Name = "ItemForeColor"
        Me.ItemForeColor.Size = New System.Drawing.Size(26, 23)
        Me.ItemForeColor.TabIndex = 59
        Me.ItemForeColor.Text = ".."
        Me.ItemForeColor.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(893, 202)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 16)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "لون الخلفية"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(923, 314)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 16)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "الطول"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(936, 442)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 16)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "ص"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(923, 274)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 16)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "العرض"
        '
        'FontColorView
        '
        Me.FontColorView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FontColorView.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.FontColorView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FontColorView.Enabled = False
        Me.FontColorView.ForeColor = System.Drawing.Color.White
        Me.FontColorView.Location = New System.Drawing.Point(816, 234)
        Me.FontColorView.Name = "FontColorView"
        Me.FontColorView.Size = New System.Drawing.Size(75, 20)
        Me.FontColorView.TabIndex = 45
        '
        'BackgroundColorView
        '
        Me.BackgroundColorView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackgroundColorView.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.BackgroundColorView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackgroundColorView.Enabled = False
        Me.BackgroundColorView.ForeColor = System.Drawing.Color.White
        Me.BackgroundColorView.Location = New System.Drawing.Point(816, 195)
        Me.BackgroundColorView.Name = "BackgroundColorView"
        Me.BackgroundColorView.Size = New System.Drawing.Size(75, 20)
        Me.BackgroundColorView.TabIndex = 44
        '
        'ItemHeight
        '
        Me.ItemHeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.ItemHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ItemHeight.Enabled = False
        Me.ItemHeight.ForeColor = System.Drawing.Color.White
        Me.ItemHeight.Location = New System.Drawing.Point(786, 309)
        Me.ItemHeight.Name = "ItemHeight"
        Me.ItemHeight.Size = New System.Drawing.Size(131, 20)
        Me.ItemHeight.TabIndex = 43
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(887, 378)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 16)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "احداثيات العنصر"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(919, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 16)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "الخصائص"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(936, 405)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "س"
        '
        'ItemY
        '
        Me.ItemY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemY.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.ItemY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ItemY.Enabled = False
        Me.ItemY.ForeColor = System.Drawing.Color.White
        Me.ItemY.Location = New System.Drawing.Point(786, 442)
        Me.ItemY.Name = "ItemY"
        Me.ItemY.Size = New System.Drawing.Size(144, 20)
        Me.ItemY.TabIndex = 47
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(891, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 16)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "اسم المتغير"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(900, 166)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "حجم الخط"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(925, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 16)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "النص"
        '
        'ItemWidth
        '
        Me.ItemWidth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemWidth.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.ItemWidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ItemWidth.Enabled = False
        Me.ItemWidth.ForeColor = System.Drawing.Color.White
        Me.ItemWidth.Location = New System.Drawing.Point(786, 269)
        Me.ItemWidth.Name = "ItemWidth"
        Me.ItemWidth.Size = New System.Drawing.Size(126, 20)
        Me.ItemWidth.TabIndex = 48
        '
        'ItemX
        '
        Me.ItemX.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemX.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.ItemX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ItemX.Enabled = False
        Me.ItemX.ForeColor = System.Drawing.Color.White
        Me.ItemX.Location = New System.Drawing.Point(786, 407)
        Me.ItemX.Name = "ItemX"
        Me.ItemX.Size = New System.Drawing.Size(144, 20)
        Me.ItemX.TabIndex = 46
        '
        'ItemBackground
        '
        Me.ItemBackground.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemBackground.Enabled = False
        Me.ItemBackground.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ItemBackground.ForeColor = System.Drawing.Color.Silver
        Me.ItemBackground.Location = New System.Drawing.Point(786, 195)
        Me.ItemBackground.Name = "ItemBackground"
        Me.ItemBackground.Size = New System.Drawing.Size(26, 23)
        Me.ItemBackground.TabIndex = 38
        Me.ItemBackground.Text = ".."
        Me.ItemBackground.UseVisualStyleBackColor = True
        '
        'Ok5
        '
        Me.Ok5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok5.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Ok5.Enabled = False
        Me.Ok5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok5.ForeColor = System.Drawing.Color.White
        Me.Ok5.Location = New System.Drawing.Point(741, 231)
        Me.Ok5.Name = "Ok5"
        Me.Ok5.Size = New System.Drawing.Size(39, 23)
        Me.Ok5.TabIndex = 37
        Me.Ok5.Text = "تم"
        Me.Ok5.UseVisualStyleBackColor = False
        '
        'Ok4
        '
        Me.Ok4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok4.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Ok4.Enabled = False
        Me.Ok4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok4.ForeColor = System.Drawing.Color.White
        Me.Ok4.Location = New System.Drawing.Point(741, 195)
        Me.Ok4.Name = "Ok4"
        Me.Ok4.Size = New System.Drawing.Size(39, 23)
        Me.Ok4.TabIndex = 36
        Me.Ok4.Text = "تم"
        Me.Ok4.UseVisualStyleBackColor = False
        '
        'Ok7
        '
        Me.Ok7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok7.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Ok7.Enabled = False
        Me.Ok7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok7.ForeColor = System.Drawing.Color.White
        Me.Ok7.Location = New System.Drawing.Point(741, 306)
        Me.Ok7.Name = "Ok7"
        Me.Ok7.Size = New System.Drawing.Size(39, 23)
        Me.Ok7.TabIndex = 35
        Me.Ok7.Text = "تم"
        Me.Ok7.UseVisualStyleBackColor = False
        '
        'ItemVarName
        '
        Me.ItemVarName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemVarName.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.ItemVarName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ItemVarName.Enabled = False
        Me.ItemVarName.ForeColor = System.Drawing.Color.White
        Me.ItemVarName.Location = New System.Drawing.Point(786, 90)
        Me.ItemVarName.Name = "ItemVarName"
        Me.ItemVarName.Size = New System.Drawing.Size(99, 20)
        Me.ItemVarName.TabIndex = 42
        '
        'itemfontsize
        '
        Me.itemfontsize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itemfontsize.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.itemfontsize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.itemfontsize.Enabled = False
        Me.itemfontsize.ForeColor = System.Drawing.Color.White
        Me.itemfontsize.Location = New System.Drawing.Point(785, 162)
        Me.itemfontsize.Name = "itemfontsize"
        Me.itemfontsize.Size = New System.Drawing.Size(106, 20)
        Me.itemfontsize.TabIndex = 40
        '
        'Ok9
        '
        Me.Ok9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok9.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Ok9.Enabled = False
        Me.Ok9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok9.ForeColor = System.Drawing.Color.White
        Me.Ok9.Location = New System.Drawing.Point(741, 440)
        Me.Ok9.Name = "Ok9"
        Me.Ok9.Size = New System.Drawing.Size(39, 23)
        Me.Ok9.TabIndex = 34
        Me.Ok9.Text = "تم"
        Me.Ok9.UseVisualStyleBackColor = False
        '
        'ItemText
        '
        Me.ItemText.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemText.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.ItemText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ItemText.Enabled = False
        Me.ItemText.ForeColor = System.Drawing.Color.White
        Me.ItemText.Location = New System.Drawing.Point(786, 128)
        Me.ItemText.Name = "ItemText"
        Me.ItemText.Size = New System.Drawing.Size(133, 20)
        Me.ItemText.TabIndex = 41
        '
        'Ok8
        '
        Me.Ok8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok8.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Ok8.Enabled = False
        Me.Ok8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok8.ForeColor = System.Drawing.Color.White
        Me.Ok8.Location = New System.Drawing.Point(741, 404)
        Me.Ok8.Name = "Ok8"
        Me.Ok8.Size = New System.Drawing.Size(39, 23)
        Me.Ok8.TabIndex = 33
        Me.Ok8.Text = "تم"
        Me.Ok8.UseVisualStyleBackColor = False
        '
        'Ok1
        '
        Me.Ok1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Ok1.Enabled = False
        Me.Ok1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok1.ForeColor = System.Drawing.Color.White
        Me.Ok1.Location = New System.Drawing.Point(741, 87)
        Me.Ok1.Name = "Ok1"
        Me.Ok1.Size = New System.Drawing.Size(39, 23)
        Me.Ok1.TabIndex = 32
        Me.Ok1.Text = "تم"
        Me.Ok1.UseVisualStyleBackColor = False
        '
        'Ok3
        '
        Me.Ok3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok3.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Ok3.Enabled = False
        Me.Ok3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok3.ForeColor = System.Drawing.Color.White
        Me.Ok3.Location = New System.Drawing.Point(740, 159)
        Me.Ok3.Name = "Ok3"
        Me.Ok3.Size = New System.Drawing.Size(39, 23)
        Me.Ok3.TabIndex = 31
        Me.Ok3.Text = "تم"
        Me.Ok3.UseVisualStyleBackColor = False
        '
        'Ok6
        '
        Me.Ok6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok6.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Ok6.Enabled = False
        Me.Ok6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok6.ForeColor = System.Drawing.Color.White
        Me.Ok6.Location = New System.Drawing.Point(741, 266)
        Me.Ok6.Name = "Ok6"
        Me.Ok6.Size = New System.Drawing.Size(39, 23)
        Me.Ok6.TabIndex = 39
        Me.Ok6.Text = "تم"
        Me.Ok6.UseVisualStyleBackColor = False
        '
        'Ok2
        '
        Me.Ok2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Ok2.Enabled = False
        Me.Ok2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok2.ForeColor = System.Drawing.Color.White
        Me.Ok2.Location = New System.Drawing.Point(741, 125)
        Me.Ok2.Name = "Ok2"
        Me.Ok2.Size = New System.Drawing.Size(39, 23)
        Me.Ok2.TabIndex = 30
        Me.Ok2.Text = "تم"
        Me.Ok2.UseVisualStyleBackColor = False
        '
        'Layout1
        '
        Me.Layout1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Layout1.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Layout1.Location = New System.Drawing.Point(-1, 36)
        Me.Layout1.Name = "Layout1"
        Me.Layout1.Size = New System.Drawing.Size(212, 606)
        Me.Layout1.TabIndex = 61
        Me.Layout1.TabStop = False
        '
        'Layout2
        '
        Me.Layout2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Layout2.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Layout2.Location = New System.Drawing.Point(714, 36)
        Me.Layout2.Name = "Layout2"
        Me.Layout2.Size = New System.Drawing.Size(275, 606)
        Me.Layout2.TabIndex = 62
        Me.Layout2.TabStop = False
        '
        'Adder10
        '
        Me.Adder10.AutoSize = True
        Me.Adder10.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder10.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder10.ForeColor = System.Drawing.Color.White
        Me.Adder10.Location = New System.Drawing.Point(64, 400)
        Me.Adder10.Name = "Adder10"
        Me.Adder10.Size = New System.Drawing.Size(117, 26)
        Me.Adder10.TabIndex = 11
        Me.Adder10.Text = "عارض القوائم"
        '
        'Adder11
        '
        Me.Adder11.AutoSize = True
        Me.Adder11.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Adder11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Adder11.Font = New System.Drawing.Font("Tajawal", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adder11.ForeColor = System.Drawing.Color.White
        Me.Adder11.Location = New System.Drawing.Point(62, 438)
        Me.Adder11.Name = "Adder11"
        Me.Adder11.Size = New System.Drawing.Size(119, 26)
        Me.Adder11.TabIndex = 11
        Me.Adder11.Text = "مفتاح الصوت"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(873, 495)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 16)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "العناصر في النافذة"
        '
        'ItemsBox
        '
        Me.ItemsBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemsBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.ItemsBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ItemsBox.ForeColor = System.Drawing.Color.White
        Me.ItemsBox.FormattingEnabled = True
        Me.ItemsBox.Location = New System.Drawing.Point(740, 523)
        Me.ItemsBox.Name = "ItemsBox"
        Me.ItemsBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ItemsBox.Size = New System.Drawing.Size(236, 65)
        Me.ItemsBox.TabIndex = 63
        '
        'DeleteItemButton
        '
        Me.DeleteItemButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteItemButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.DeleteItemButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DeleteItemButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteItemButton.ForeColor = System.Drawing.Color.White
        Me.DeleteItemButton.Location = New System.Drawing.Point(741, 594)
        Me.DeleteItemButton.Name = "DeleteItemButton"
        Me.DeleteItemButton.Size = New System.Drawing.Size(235, 23)
        Me.DeleteItemButton.TabIndex = 34
        Me.DeleteItemButton.Text = "حذف"
        Me.DeleteItemButton.UseVisualStyleBackColor = False
        Me.DeleteItemButton.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ملفToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(936, 7)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MenuStrip1.Size = New System.Drawing.Size(50, 24)
        Me.MenuStrip1.TabIndex = 64
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ملفToolStripMenuItem
        '
        Me.ملفToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.حفظباسمToolStripMenuItem, Me.SvToolStripMenuItem, Me.OpToolStripMenuItem, Me.تشغيلToolStripMenuItem, Me.عنالاداةToolStripMenuItem})
        Me.ملفToolStripMenuItem.Name = "ملفToolStripMenuItem"
        Me.ملفToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.ملفToolStripMenuItem.Text = "ملف"
        '
        'حفظباسمToolStripMenuItem
        '
        Me.حفظباسمToolStripMenuItem.Name = "حفظباسمToolStripMenuItem"
        Me.حفظباسمToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.حفظباسمToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.حفظباسمToolStripMenuItem.Text = "حفظ الكود باسم"
        '
        'SvToolStripMenuItem
        '
        Me.SvToolStripMenuItem.Name = "SvToolStripMenuItem"
        Me.SvToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.SvToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.SvToolStripMenuItem.Text = "حفظ التصميم باسم"
        '
        'OpToolStripMenuItem
        '
        Me.OpToolStripMenuItem.Name = "OpToolStripMenuItem"
        Me.OpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.OpToolStripMenuItem.Text = "فتح تصميم"
        '
        'تشغيلToolStripMenuItem
        '
        Me.تشغيلToolStripMenuItem.Name = "تشغيلToolStripMenuItem"
        Me.تشغيلToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.تشغيلToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.تشغيلToolStripMenuItem.Text = "تشغيل"
        '
        'عنالاداةToolStripMenuItem
        '
        Me.عنالاداةToolStripMenuItem.Name = "عنالاداةToolStripMenuItem"
        Me.عنالاداةToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.عنالاداةToolStripMenuItem.Text = "عن الاداة"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(877, 346)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 16)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "مؤشر الماوس"
        '
        'Ok10
        '
        Me.Ok10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok10.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Ok10.Enabled = False
        Me.Ok10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok10.ForeColor = System.Drawing.Color.White
        Me.Ok10.Location = New System.Drawing.Point(741, 346)
        Me.Ok10.Name = "Ok10"
        Me.Ok10.Size = New System.Drawing.Size(39, 23)
        Me.Ok10.TabIndex = 35
        Me.Ok10.Text = "تم"
        Me.Ok10.UseVisualStyleBackColor = False
        '
        'itemCorsure
        '
        Me.itemCorsure.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itemCorsure.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.itemCorsure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.itemCorsure.ForeColor = System.Drawing.Color.White
        Me.itemCorsure.FormattingEnabled = True
        Me.itemCorsure.Items.AddRange(New Object() {"عادي", "اضافة", "تحميل", "تحريك"})
        Me.itemCorsure.Location = New System.Drawing.Point(786, 348)
        Me.itemCorsure.Name = "itemCorsure"
        Me.itemCorsure.Size = New System.Drawing.Size(85, 21)
        Me.itemCorsure.TabIndex = 65
        '
        'bootPict
        '
        Me.bootPict.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.bootPict.Image = CType(resources.GetObject("bootPict.Image"), System.Drawing.Image)
        Me.bootPict.Location = New System.Drawing.Point(-1, -2)
        Me.bootPict.Name = "bootPict"
        Me.bootPict.Size = New System.Drawing.Size(398, 393)
        Me.bootPict.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bootPict.TabIndex = 66
        Me.bootPict.TabStop = False
        '
        'boot
        '
        Me.boot.Enabled = True
        Me.boot.Interval = 5
        '
        'bootProgress
        '
        Me.bootProgress.Location = New System.Drawing.Point(-1, 392)
        Me.bootProgress.Name = "bootProgress"
        Me.bootProgress.Size = New System.Drawing.Size(398, 10)
        Me.bootProgress.TabIndex = 67
        '
        'autoSave
        '
        Me.autoSave.Enabled = True
        Me.autoSave.Interval = 500
        '
        'Tools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(988, 641)
        Me.Controls.Add(Me.bootProgress)
        Me.Controls.Add(Me.bootPict)
        Me.Controls.Add(Me.itemCorsure)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ItemsBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ItemForeColor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.FontColorView)
        Me.Controls.Add(Me.BackgroundColorView)
        Me.Controls.Add(Me.ItemHeight)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ItemY)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ItemWidth)
        Me.Controls.Add(Me.ItemX)
        Me.Controls.Add(Me.ItemBackground)
        Me.Controls.Add(Me.Ok5)
        Me.Controls.Add(Me.Ok4)
        Me.Controls.Add(Me.Ok10)
        Me.Controls.Add(Me.Ok7)
        Me.Controls.Add(Me.ItemVarName)
        Me.Controls.Add(Me.itemfontsize)
        Me.Controls.Add(Me.DeleteItemButton)
        Me.Controls.Add(Me.Ok9)
        Me.Controls.Add(Me.ItemText)
        Me.Controls.Add(Me.Ok8)
        Me.Controls.Add(Me.Ok1)
        Me.Controls.Add(Me.Ok3)
        Me.Controls.Add(Me.Ok6)
        Me.Controls.Add(Me.Ok2)
        Me.Controls.Add(Me.Adder11)
        Me.Controls.Add(Me.Adder10)
        Me.Controls.Add(Me.Adder9)
        Me.Controls.Add(Me.Adder1)
        Me.Controls.Add(Me.Adder8)
        Me.Controls.Add(Me.Adder7)
        Me.Controls.Add(Me.Adder6)
        Me.Controls.Add(Me.Adder5)
        Me.Controls.Add(Me.Adder4)
        Me.Controls.Add(Me.Adder3)
        Me.Controls.Add(Me.Adder2)
        Me.Controls.Add(Me.Layout1)
        Me.Controls.Add(Me.Layout2)
        Me.Controls.Add(Me.Label100)
        Me.Name = "Tools"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "الادوات"
        CType(Me.Layout1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.bootPict, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Adder2 As System.Windows.Forms.Label
    Friend WithEvents Adder3 As System.Windows.Forms.Label
    Friend WithEvents Adder4 As System.Windows.Forms.Label
    Friend WithEvents Adder5 As System.Windows.Forms.Label
    Friend WithEvents Adder6 As System.Windows.Forms.Label
    Friend WithEvents Adder7 As System.Windows.Forms.Label
    Friend WithEvents Adder1 As System.Windows.Forms.Label
    Friend WithEvents Adder8 As System.Windows.Forms.Label
    Friend WithEvents Adder9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ItemForeColor As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FontColorView As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundColorView As System.Windows.Forms.TextBox
    Friend WithEvents ItemHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ItemY As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ItemWidth As System.Windows.Forms.TextBox
    Friend WithEvents ItemX As System.Windows.Forms.TextBox
    Friend WithEvents ItemBackground As System.Windows.Forms.Button
    Friend WithEvents Ok5 As System.Windows.Forms.Button
    Friend WithEvents Ok4 As System.Windows.Forms.Button
    Friend WithEvents Ok7 As System.Windows.Forms.Button
    Friend WithEvents ItemVarName As System.Windows.Forms.TextBox
    Friend WithEvents itemfontsize As System.Windows.Forms.TextBox
    Friend WithEvents Ok9 As System.Windows.Forms.Button
    Friend WithEvents ItemText As System.Windows.Forms.TextBox
    Friend WithEvents Ok8 As System.Windows.Forms.Button
    Friend WithEvents Ok1 As System.Windows.Forms.Button
    Friend WithEvents Ok3 As System.Windows.Forms.Button
    Friend WithEvents Ok6 As System.Windows.Forms.Button
    Friend WithEvents Ok2 As System.Windows.Forms.Button
    Friend WithEvents Layout1 As System.Windows.Forms.PictureBox
    Friend WithEvents Layout2 As System.Windows.Forms.PictureBox
    Friend WithEvents Adder10 As System.Windows.Forms.Label
    Friend WithEvents Adder11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ItemsBox As System.Windows.Forms.ListBox
    Friend WithEvents DeleteItemButton As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ملفToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents حفظباسمToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents تشغيلToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Ok10 As System.Windows.Forms.Button
    Friend WithEvents itemCorsure As System.Windows.Forms.ComboBox
    Friend WithEvents SvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bootPict As System.Windows.Forms.PictureBox
    Friend WithEvents boot As System.Windows.Forms.Timer
    Friend WithEvents bootProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents autoSave As System.Windows.Forms.Timer
    Friend WithEvents عنالاداةToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
