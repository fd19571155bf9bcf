<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_F
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("^")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("$")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("*")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("+")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("?")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(".")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("(pattern)")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("x|y")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("{n}")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("{n,}")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("{n,m}")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("[xyz]")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("[^xyz]")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("[0-9]")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("[a-z]")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("[A-Z]")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("[^m-z]")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\b")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\B")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\d")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\D")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\f")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\n")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\r")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\s")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\S")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\t")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\v")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\w")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\W")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\num")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\n")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\xn")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("正则表达式语法说明", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10, TreeNode11, TreeNode12, TreeNode13, TreeNode14, TreeNode15, TreeNode16, TreeNode17, TreeNode18, TreeNode19, TreeNode20, TreeNode21, TreeNode22, TreeNode23, TreeNode24, TreeNode25, TreeNode26, TreeNode27, TreeNode28, TreeNode29, TreeNode30, TreeNode31, TreeNode32, TreeNode33, TreeNode34})
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配HTML标记")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配链接地址")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配链接地址和标题")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配网址URL")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配网站域名")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配IP地址")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配Email地址")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配图片引用地址")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配密码是否合法")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配帐号是否合法")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("网页相关", New System.Windows.Forms.TreeNode() {TreeNode36, TreeNode37, TreeNode38, TreeNode39, TreeNode40, TreeNode41, TreeNode42, TreeNode43, TreeNode44, TreeNode45})
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配国内电话号码")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配手机号码")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配腾讯QQ号")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配中国邮政编码")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配身份证号码")
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配特定的数字")
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配相关数字", New System.Windows.Forms.TreeNode() {TreeNode47, TreeNode48, TreeNode49, TreeNode50, TreeNode51, TreeNode52})
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配中文字符")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配双字节字符")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配空白行")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配首尾空白字符")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配特定字符串")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配多行文本")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("匹配字符串", New System.Windows.Forms.TreeNode() {TreeNode54, TreeNode55, TreeNode56, TreeNode57, TreeNode58, TreeNode59})
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("常用正则语句", New System.Windows.Forms.TreeNode() {TreeNode46, TreeNode53, TreeNode60})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_F))
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button_move = New System.Windows.Forms.Button()
        Me.Text_IP = New System.Windows.Forms.TextBox()
        Me.Check_IP = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Text_return = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Text_SetHeader = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Text_setcookies = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Picture_code = New System.Windows.Forms.PictureBox()
        Me.Check_r_cap = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button_Open = New System.Windows.Forms.Button()
        Me.Text_Flie = New System.Windows.Forms.TextBox()
        Me.Check_send = New System.Windows.Forms.CheckBox()
        Me.Text_Header = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Text_Cookies = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Text_Data = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button_empty = New System.Windows.Forms.Button()
        Me.Button_send = New System.Windows.Forms.Button()
        Me.type_method = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text_Url = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Button_f_empty = New System.Windows.Forms.Button()
        Me.Button_exchange = New System.Windows.Forms.Button()
        Me.Button_translate = New System.Windows.Forms.Button()
        Me.Text_Result = New System.Windows.Forms.TextBox()
        Me.Text_Source = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Button_AnsiTousc2 = New System.Windows.Forms.Button()
        Me.Button_usc2Toansi = New System.Windows.Forms.Button()
        Me.Button_b_empty = New System.Windows.Forms.Button()
        Me.Button_b_exchange = New System.Windows.Forms.Button()
        Me.Button_Time_str = New System.Windows.Forms.Button()
        Me.Button_Str_time = New System.Windows.Forms.Button()
        Me.Button_MD5S = New System.Windows.Forms.Button()
        Me.Button_MD5 = New System.Windows.Forms.Button()
        Me.Button_BASED = New System.Windows.Forms.Button()
        Me.Button_BASEE = New System.Windows.Forms.Button()
        Me.Button_GBKD = New System.Windows.Forms.Button()
        Me.Button_GBKE = New System.Windows.Forms.Button()
        Me.Button_UTF8D = New System.Windows.Forms.Button()
        Me.Button_UTF8E = New System.Windows.Forms.Button()
        Me.Text_b_result = New System.Windows.Forms.TextBox()
        Me.Text_b_Source = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label_z_num = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label_m_num = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Text_Explain = New System.Windows.Forms.TextBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Button_matching = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ListView_result = New System.Windows.Forms.ListView()
        Me.Text_p_data = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Text_Expression = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Text_j_cookie = New System.Windows.Forms.TextBox()
        Me.Button_j_update = New System.Windows.Forms.Button()
        Me.Button_z_Cookie = New System.Windows.Forms.Button()
        Me.Button_j_Cookie = New System.Windows.Forms.Button()
        Me.Button_z_POST = New System.Windows.Forms.Button()
        Me.Button_j_empty = New System.Windows.Forms.Button()
        Me.Button_j_exchange = New System.Windows.Forms.Button()
        Me.Button_j_POST = New System.Windows.Forms.Button()
        Me.Text_j_result = New System.Windows.Forms.TextBox()
        Me.Text_j_Source = New System.Windows.Forms.TextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Text_cap = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Text_cap_len = New System.Windows.Forms.TextBox()
        Me.Picture_cap = New System.Windows.Forms.PictureBox()
        Me.Check_cap = New System.Windows.Forms.CheckBox()
        Me.Check_return = New System.Windows.Forms.CheckBox()
        Me.Button_m_stop = New System.Windows.Forms.Button()
        Me.Button_m_start = New System.Windows.Forms.Button()
        Me.Button_m_export = New System.Windows.Forms.Button()
        Me.Button_m_paste = New System.Windows.Forms.Button()
        Me.Button_m_empty_l = New System.Windows.Forms.Button()
        Me.Button_m_empty_e = New System.Windows.Forms.Button()
        Me.Button_m_add = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Text_m_time = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Text_m_key = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Text_m_header = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Text_m_data = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Combo_method = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Text_m_url = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Text_echo = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.TabControl2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.Picture_code, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        CType(Me.Picture_cap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(769, 771)
        Me.TabControl2.TabIndex = 15
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 26)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(761, 741)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Post调试"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button_move)
        Me.GroupBox2.Controls.Add(Me.Text_IP)
        Me.GroupBox2.Controls.Add(Me.Check_IP)
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Controls.Add(Me.Check_r_cap)
        Me.GroupBox2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 355)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(754, 388)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "返回数据"
        '
        'Button_move
        '
        Me.Button_move.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_move.Location = New System.Drawing.Point(363, -1)
        Me.Button_move.Name = "Button_move"
        Me.Button_move.Size = New System.Drawing.Size(149, 27)
        Me.Button_move.TabIndex = 35
        Me.Button_move.Text = "发送返回文本到编码转换"
        Me.Button_move.UseVisualStyleBackColor = True
        '
        'Text_IP
        '
        Me.Text_IP.Location = New System.Drawing.Point(232, 0)
        Me.Text_IP.Name = "Text_IP"
        Me.Text_IP.Size = New System.Drawing.Size(125, 23)
        Me.Text_IP.TabIndex = 33
        '
        'Check_IP
        '
        Me.Check_IP.AutoSize = True
        Me.Check_IP.Location = New System.Drawing.Point(141, 0)
        Me.Check_IP.Name = "Check_IP"
        Me.Check_IP.Size = New System.Drawing.Size(98, 21)
        Me.Check_IP.TabIndex = 32
        Me.Check_IP.Text = "代理IP访问："
        Me.Check_IP.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(6, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(742, 356)
        Me.TabControl1.TabIndex = 31
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Text_return)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(734, 326)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Return_Data"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Text_return
        '
        Me.Text_return.Location = New System.Drawing.Point(5, 4)
        Me.Text_return.Multiline = True
        Me.Text_return.Name = "Text_return"
        Me.Text_return.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_return.Size = New System.Drawing.Size(725, 320)
        Me.Text_return.TabIndex = 27
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Text_SetHeader)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(734, 326)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Return_Header"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Text_SetHeader
        '
        Me.Text_SetHeader.Location = New System.Drawing.Point(3, 3)
        Me.Text_SetHeader.Multiline = True
        Me.Text_SetHeader.Name = "Text_SetHeader"
        Me.Text_SetHeader.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_SetHeader.Size = New System.Drawing.Size(725, 320)
        Me.Text_SetHeader.TabIndex = 30
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Text_setcookies)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(734, 326)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Return_Cookie"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Text_setcookies
        '
        Me.Text_setcookies.Location = New System.Drawing.Point(3, 3)
        Me.Text_setcookies.Multiline = True
        Me.Text_setcookies.Name = "Text_setcookies"
        Me.Text_setcookies.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_setcookies.Size = New System.Drawing.Size(725, 320)
        Me.Text_setcookies.TabIndex = 28
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Picture_code)
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(734, 326)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Return_Img"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Picture_code
        '
        Me.Picture_code.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Picture_code.Location = New System.Drawing.Point(3, 3)
        Me.Picture_code.Name = "Picture_code"
        Me.Picture_code.Size = New System.Drawing.Size(728, 320)
        Me.Picture_code.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Picture_code.TabIndex = 15
        Me.Picture_code.TabStop = False
        '
        'Check_r_cap
        '
        Me.Check_r_cap.AutoSize = True
        Me.Check_r_cap.Location = New System.Drawing.Point(68, 0)
        Me.Check_r_cap.Name = "Check_r_cap"
        Me.Check_r_cap.Size = New System.Drawing.Size(75, 21)
        Me.Check_r_cap.TabIndex = 30
        Me.Check_r_cap.Text = "返回图片"
        Me.Check_r_cap.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button_Open)
        Me.GroupBox1.Controls.Add(Me.Text_Flie)
        Me.GroupBox1.Controls.Add(Me.Check_send)
        Me.GroupBox1.Controls.Add(Me.Text_Header)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Text_Cookies)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Text_Data)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Button_empty)
        Me.GroupBox1.Controls.Add(Me.Button_send)
        Me.GroupBox1.Controls.Add(Me.type_method)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Text_Url)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(754, 350)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "发送数据设置"
        '
        'Button_Open
        '
        Me.Button_Open.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Open.Location = New System.Drawing.Point(614, -1)
        Me.Button_Open.Name = "Button_Open"
        Me.Button_Open.Size = New System.Drawing.Size(64, 23)
        Me.Button_Open.TabIndex = 35
        Me.Button_Open.Text = "Open"
        Me.Button_Open.UseVisualStyleBackColor = True
        '
        'Text_Flie
        '
        Me.Text_Flie.Location = New System.Drawing.Point(193, 0)
        Me.Text_Flie.Name = "Text_Flie"
        Me.Text_Flie.Size = New System.Drawing.Size(415, 23)
        Me.Text_Flie.TabIndex = 34
        '
        'Check_send
        '
        Me.Check_send.AutoSize = True
        Me.Check_send.Location = New System.Drawing.Point(109, 0)
        Me.Check_send.Name = "Check_send"
        Me.Check_send.Size = New System.Drawing.Size(87, 21)
        Me.Check_send.TabIndex = 31
        Me.Check_send.Text = "上传文件："
        Me.Check_send.UseVisualStyleBackColor = True
        '
        'Text_Header
        '
        Me.Text_Header.Location = New System.Drawing.Point(47, 140)
        Me.Text_Header.Multiline = True
        Me.Text_Header.Name = "Text_Header"
        Me.Text_Header.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_Header.Size = New System.Drawing.Size(701, 109)
        Me.Text_Header.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 17)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Head："
        '
        'Text_Cookies
        '
        Me.Text_Cookies.Location = New System.Drawing.Point(47, 255)
        Me.Text_Cookies.Multiline = True
        Me.Text_Cookies.Name = "Text_Cookies"
        Me.Text_Cookies.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_Cookies.Size = New System.Drawing.Size(701, 87)
        Me.Text_Cookies.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 258)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 17)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Cook："
        '
        'Text_Data
        '
        Me.Text_Data.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text_Data.Location = New System.Drawing.Point(47, 58)
        Me.Text_Data.Multiline = True
        Me.Text_Data.Name = "Text_Data"
        Me.Text_Data.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_Data.Size = New System.Drawing.Size(700, 78)
        Me.Text_Data.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 17)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Data："
        '
        'Button_empty
        '
        Me.Button_empty.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_empty.Location = New System.Drawing.Point(684, 26)
        Me.Button_empty.Name = "Button_empty"
        Me.Button_empty.Size = New System.Drawing.Size(64, 27)
        Me.Button_empty.TabIndex = 17
        Me.Button_empty.Text = "Empty"
        Me.Button_empty.UseVisualStyleBackColor = True
        '
        'Button_send
        '
        Me.Button_send.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_send.Location = New System.Drawing.Point(614, 26)
        Me.Button_send.Name = "Button_send"
        Me.Button_send.Size = New System.Drawing.Size(64, 27)
        Me.Button_send.TabIndex = 16
        Me.Button_send.Text = "Send"
        Me.Button_send.UseVisualStyleBackColor = True
        '
        'type_method
        '
        Me.type_method.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.type_method.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.type_method.FormattingEnabled = True
        Me.type_method.Items.AddRange(New Object() {"GET", "POST"})
        Me.type_method.Location = New System.Drawing.Point(531, 27)
        Me.type_method.Name = "type_method"
        Me.type_method.Size = New System.Drawing.Size(77, 25)
        Me.type_method.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(469, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 17)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Method："
        '
        'Text_Url
        '
        Me.Text_Url.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Text_Url.Location = New System.Drawing.Point(47, 30)
        Me.Text_Url.Name = "Text_Url"
        Me.Text_Url.Size = New System.Drawing.Size(416, 23)
        Me.Text_Url.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 17)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "URL："
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Button_f_empty)
        Me.TabPage6.Controls.Add(Me.Button_exchange)
        Me.TabPage6.Controls.Add(Me.Button_translate)
        Me.TabPage6.Controls.Add(Me.Text_Result)
        Me.TabPage6.Controls.Add(Me.Text_Source)
        Me.TabPage6.Location = New System.Drawing.Point(4, 26)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(761, 741)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "中英互译"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Button_f_empty
        '
        Me.Button_f_empty.Location = New System.Drawing.Point(511, 358)
        Me.Button_f_empty.Name = "Button_f_empty"
        Me.Button_f_empty.Size = New System.Drawing.Size(175, 32)
        Me.Button_f_empty.TabIndex = 4
        Me.Button_f_empty.Text = "××一键清空××"
        Me.Button_f_empty.UseVisualStyleBackColor = True
        '
        'Button_exchange
        '
        Me.Button_exchange.Location = New System.Drawing.Point(299, 358)
        Me.Button_exchange.Name = "Button_exchange"
        Me.Button_exchange.Size = New System.Drawing.Size(175, 32)
        Me.Button_exchange.TabIndex = 3
        Me.Button_exchange.Text = "↑↓上下互换↓↑"
        Me.Button_exchange.UseVisualStyleBackColor = True
        '
        'Button_translate
        '
        Me.Button_translate.Location = New System.Drawing.Point(77, 358)
        Me.Button_translate.Name = "Button_translate"
        Me.Button_translate.Size = New System.Drawing.Size(175, 32)
        Me.Button_translate.TabIndex = 2
        Me.Button_translate.Text = "↓↓一键翻译↓↓"
        Me.Button_translate.UseVisualStyleBackColor = True
        '
        'Text_Result
        '
        Me.Text_Result.Location = New System.Drawing.Point(3, 400)
        Me.Text_Result.Multiline = True
        Me.Text_Result.Name = "Text_Result"
        Me.Text_Result.Size = New System.Drawing.Size(752, 334)
        Me.Text_Result.TabIndex = 1
        '
        'Text_Source
        '
        Me.Text_Source.Location = New System.Drawing.Point(3, 6)
        Me.Text_Source.Multiline = True
        Me.Text_Source.Name = "Text_Source"
        Me.Text_Source.Size = New System.Drawing.Size(752, 338)
        Me.Text_Source.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Button_AnsiTousc2)
        Me.TabPage7.Controls.Add(Me.Button_usc2Toansi)
        Me.TabPage7.Controls.Add(Me.Button_b_empty)
        Me.TabPage7.Controls.Add(Me.Button_b_exchange)
        Me.TabPage7.Controls.Add(Me.Button_Time_str)
        Me.TabPage7.Controls.Add(Me.Button_Str_time)
        Me.TabPage7.Controls.Add(Me.Button_MD5S)
        Me.TabPage7.Controls.Add(Me.Button_MD5)
        Me.TabPage7.Controls.Add(Me.Button_BASED)
        Me.TabPage7.Controls.Add(Me.Button_BASEE)
        Me.TabPage7.Controls.Add(Me.Button_GBKD)
        Me.TabPage7.Controls.Add(Me.Button_GBKE)
        Me.TabPage7.Controls.Add(Me.Button_UTF8D)
        Me.TabPage7.Controls.Add(Me.Button_UTF8E)
        Me.TabPage7.Controls.Add(Me.Text_b_result)
        Me.TabPage7.Controls.Add(Me.Text_b_Source)
        Me.TabPage7.Location = New System.Drawing.Point(4, 26)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(761, 741)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "编码转换"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Button_AnsiTousc2
        '
        Me.Button_AnsiTousc2.Location = New System.Drawing.Point(439, 364)
        Me.Button_AnsiTousc2.Name = "Button_AnsiTousc2"
        Me.Button_AnsiTousc2.Size = New System.Drawing.Size(100, 28)
        Me.Button_AnsiTousc2.TabIndex = 16
        Me.Button_AnsiTousc2.Text = "Ansi转Usc2"
        Me.Button_AnsiTousc2.UseVisualStyleBackColor = True
        '
        'Button_usc2Toansi
        '
        Me.Button_usc2Toansi.Location = New System.Drawing.Point(439, 330)
        Me.Button_usc2Toansi.Name = "Button_usc2Toansi"
        Me.Button_usc2Toansi.Size = New System.Drawing.Size(100, 28)
        Me.Button_usc2Toansi.TabIndex = 15
        Me.Button_usc2Toansi.Text = "Usc2转Ansi"
        Me.Button_usc2Toansi.UseVisualStyleBackColor = True
        '
        'Button_b_empty
        '
        Me.Button_b_empty.Location = New System.Drawing.Point(652, 364)
        Me.Button_b_empty.Name = "Button_b_empty"
        Me.Button_b_empty.Size = New System.Drawing.Size(100, 28)
        Me.Button_b_empty.TabIndex = 14
        Me.Button_b_empty.Text = "上下文本清空"
        Me.Button_b_empty.UseVisualStyleBackColor = True
        '
        'Button_b_exchange
        '
        Me.Button_b_exchange.Location = New System.Drawing.Point(652, 330)
        Me.Button_b_exchange.Name = "Button_b_exchange"
        Me.Button_b_exchange.Size = New System.Drawing.Size(100, 28)
        Me.Button_b_exchange.TabIndex = 13
        Me.Button_b_exchange.Text = "上下文本互换"
        Me.Button_b_exchange.UseVisualStyleBackColor = True
        '
        'Button_Time_str
        '
        Me.Button_Time_str.Location = New System.Drawing.Point(545, 364)
        Me.Button_Time_str.Name = "Button_Time_str"
        Me.Button_Time_str.Size = New System.Drawing.Size(100, 28)
        Me.Button_Time_str.TabIndex = 12
        Me.Button_Time_str.Text = "时间戳转文本"
        Me.Button_Time_str.UseVisualStyleBackColor = True
        '
        'Button_Str_time
        '
        Me.Button_Str_time.Location = New System.Drawing.Point(545, 330)
        Me.Button_Str_time.Name = "Button_Str_time"
        Me.Button_Str_time.Size = New System.Drawing.Size(100, 28)
        Me.Button_Str_time.TabIndex = 11
        Me.Button_Str_time.Text = "文本转时间戳"
        Me.Button_Str_time.UseVisualStyleBackColor = True
        '
        'Button_MD5S
        '
        Me.Button_MD5S.Location = New System.Drawing.Point(333, 364)
        Me.Button_MD5S.Name = "Button_MD5S"
        Me.Button_MD5S.Size = New System.Drawing.Size(100, 28)
        Me.Button_MD5S.TabIndex = 10
        Me.Button_MD5S.Text = "MD5加密(文本)"
        Me.Button_MD5S.UseVisualStyleBackColor = True
        '
        'Button_MD5
        '
        Me.Button_MD5.Location = New System.Drawing.Point(333, 330)
        Me.Button_MD5.Name = "Button_MD5"
        Me.Button_MD5.Size = New System.Drawing.Size(100, 28)
        Me.Button_MD5.TabIndex = 9
        Me.Button_MD5.Text = "MD5加密"
        Me.Button_MD5.UseVisualStyleBackColor = True
        '
        'Button_BASED
        '
        Me.Button_BASED.Location = New System.Drawing.Point(223, 364)
        Me.Button_BASED.Name = "Button_BASED"
        Me.Button_BASED.Size = New System.Drawing.Size(100, 28)
        Me.Button_BASED.TabIndex = 8
        Me.Button_BASED.Text = "BASE64解码"
        Me.Button_BASED.UseVisualStyleBackColor = True
        '
        'Button_BASEE
        '
        Me.Button_BASEE.Location = New System.Drawing.Point(223, 330)
        Me.Button_BASEE.Name = "Button_BASEE"
        Me.Button_BASEE.Size = New System.Drawing.Size(100, 28)
        Me.Button_BASEE.TabIndex = 7
        Me.Button_BASEE.Text = "BASE64编码"
        Me.Button_BASEE.UseVisualStyleBackColor = True
        '
        'Button_GBKD
        '
        Me.Button_GBKD.Location = New System.Drawing.Point(114, 364)
        Me.Button_GBKD.Name = "Button_GBKD"
        Me.Button_GBKD.Size = New System.Drawing.Size(100, 28)
        Me.Button_GBKD.TabIndex = 6
        Me.Button_GBKD.Text = "URL解码(GBK)"
        Me.Button_GBKD.UseVisualStyleBackColor = True
        '
        'Button_GBKE
        '
        Me.Button_GBKE.Location = New System.Drawing.Point(114, 330)
        Me.Button_GBKE.Name = "Button_GBKE"
        Me.Button_GBKE.Size = New System.Drawing.Size(100, 28)
        Me.Button_GBKE.TabIndex = 5
        Me.Button_GBKE.Text = "URL编码(GBK)"
        Me.Button_GBKE.UseVisualStyleBackColor = True
        '
        'Button_UTF8D
        '
        Me.Button_UTF8D.Location = New System.Drawing.Point(5, 364)
        Me.Button_UTF8D.Name = "Button_UTF8D"
        Me.Button_UTF8D.Size = New System.Drawing.Size(100, 28)
        Me.Button_UTF8D.TabIndex = 4
        Me.Button_UTF8D.Text = "URL解码(UTF8)"
        Me.Button_UTF8D.UseVisualStyleBackColor = True
        '
        'Button_UTF8E
        '
        Me.Button_UTF8E.Location = New System.Drawing.Point(5, 330)
        Me.Button_UTF8E.Name = "Button_UTF8E"
        Me.Button_UTF8E.Size = New System.Drawing.Size(100, 28)
        Me.Button_UTF8E.TabIndex = 3
        Me.Button_UTF8E.Text = "URL编码(UTF8)"
        Me.Button_UTF8E.UseVisualStyleBackColor = True
        '
        'Text_b_result
        '
        Me.Text_b_result.Location = New System.Drawing.Point(3, 411)
        Me.Text_b_result.Multiline = True
        Me.Text_b_result.Name = "Text_b_result"
        Me.Text_b_result.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_b_result.Size = New System.Drawing.Size(752, 327)
        Me.Text_b_result.TabIndex = 2
        '
        'Text_b_Source
        '
        Me.Text_b_Source.Location = New System.Drawing.Point(3, 3)
        Me.Text_b_Source.Multiline = True
        Me.Text_b_Source.Name = "Text_b_Source"
        Me.Text_b_Source.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_b_Source.Size = New System.Drawing.Size(752, 318)
        Me.Text_b_Source.TabIndex = 1
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label_z_num)
        Me.TabPage8.Controls.Add(Me.Label11)
        Me.TabPage8.Controls.Add(Me.Label_m_num)
        Me.TabPage8.Controls.Add(Me.Label9)
        Me.TabPage8.Controls.Add(Me.Text_Explain)
        Me.TabPage8.Controls.Add(Me.TreeView1)
        Me.TabPage8.Controls.Add(Me.Button_matching)
        Me.TabPage8.Controls.Add(Me.Label8)
        Me.TabPage8.Controls.Add(Me.ListView_result)
        Me.TabPage8.Controls.Add(Me.Text_p_data)
        Me.TabPage8.Controls.Add(Me.Label7)
        Me.TabPage8.Controls.Add(Me.Text_Expression)
        Me.TabPage8.Controls.Add(Me.Label6)
        Me.TabPage8.Location = New System.Drawing.Point(4, 26)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(761, 741)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "正则调试"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label_z_num
        '
        Me.Label_z_num.AutoSize = True
        Me.Label_z_num.ForeColor = System.Drawing.Color.Red
        Me.Label_z_num.Location = New System.Drawing.Point(605, 399)
        Me.Label_z_num.Name = "Label_z_num"
        Me.Label_z_num.Size = New System.Drawing.Size(15, 17)
        Me.Label_z_num.TabIndex = 32
        Me.Label_z_num.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(498, 399)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 17)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "子匹配文本数目："
        '
        'Label_m_num
        '
        Me.Label_m_num.AutoSize = True
        Me.Label_m_num.ForeColor = System.Drawing.Color.Red
        Me.Label_m_num.Location = New System.Drawing.Point(447, 399)
        Me.Label_m_num.Name = "Label_m_num"
        Me.Label_m_num.Size = New System.Drawing.Size(15, 17)
        Me.Label_m_num.TabIndex = 30
        Me.Label_m_num.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(352, 399)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 17)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "匹配成功数目："
        '
        'Text_Explain
        '
        Me.Text_Explain.Location = New System.Drawing.Point(7, 523)
        Me.Text_Explain.Multiline = True
        Me.Text_Explain.Name = "Text_Explain"
        Me.Text_Explain.ReadOnly = True
        Me.Text_Explain.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_Explain.Size = New System.Drawing.Size(239, 211)
        Me.Text_Explain.TabIndex = 28
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(7, 3)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "节点1"
        TreeNode1.Text = "\"
        TreeNode1.ToolTipText = "将下一个字符标记为特殊字符或字面值。"
        TreeNode2.Name = "节点6"
        TreeNode2.Text = "^"
        TreeNode3.Name = "节点7"
        TreeNode3.Text = "$"
        TreeNode4.Name = "节点8"
        TreeNode4.Text = "*"
        TreeNode5.Name = "节点9"
        TreeNode5.Text = "+"
        TreeNode6.Name = "节点10"
        TreeNode6.Text = "?"
        TreeNode7.Name = "节点11"
        TreeNode7.Text = "."
        TreeNode8.Name = "节点12"
        TreeNode8.Text = "(pattern)"
        TreeNode9.Name = "节点13"
        TreeNode9.Text = "x|y"
        TreeNode10.Name = "节点14"
        TreeNode10.Text = "{n}"
        TreeNode11.Name = "节点15"
        TreeNode11.Text = "{n,}"
        TreeNode12.Name = "节点16"
        TreeNode12.Text = "{n,m}"
        TreeNode13.Name = "节点17"
        TreeNode13.Text = "[xyz]"
        TreeNode14.Name = "节点18"
        TreeNode14.Text = "[^xyz]"
        TreeNode15.Name = "节点19"
        TreeNode15.Text = "[0-9]"
        TreeNode16.Name = "节点20"
        TreeNode16.Text = "[a-z]"
        TreeNode17.Name = "节点21"
        TreeNode17.Text = "[A-Z]"
        TreeNode18.Name = "节点22"
        TreeNode18.Text = "[^m-z]"
        TreeNode19.Name = "节点23"
        TreeNode19.Text = "\b"
        TreeNode20.Name = "节点24"
        TreeNode20.Text = "\B"
        TreeNode21.Name = "节点25"
        TreeNode21.Text = "\d"
        TreeNode22.Name = "节点26"
        TreeNode22.Text = "\D"
        TreeNode23.Name = "节点27"
        TreeNode23.Text = "\f"
        TreeNode24.Name = "节点28"
        TreeNode24.Text = "\n"
        TreeNode25.Name = "节点29"
        TreeNode25.Text = "\r"
        TreeNode26.Name = "节点30"
        TreeNode26.Text = "\s"
        TreeNode27.Name = "节点31"
        TreeNode27.Text = "\S"
        TreeNode28.Name = "节点32"
        TreeNode28.Text = "\t"
        TreeNode29.Name = "节点33"
        TreeNode29.Text = "\v"
        TreeNode30.Name = "节点34"
        TreeNode30.Text = "\w"
        TreeNode31.Name = "节点35"
        TreeNode31.Text = "\W"
        TreeNode32.Name = "节点36"
        TreeNode32.Text = "\num"
        TreeNode33.Name = "节点37"
        TreeNode33.Text = "\n"
        TreeNode34.Name = "节点38"
        TreeNode34.Text = "\xn"
        TreeNode35.Name = "节点0"
        TreeNode35.Text = "正则表达式语法说明"
        TreeNode36.Name = "节点41"
        TreeNode36.Text = "匹配HTML标记"
        TreeNode37.Name = "节点42"
        TreeNode37.Text = "匹配链接地址"
        TreeNode38.Name = "节点43"
        TreeNode38.Text = "匹配链接地址和标题"
        TreeNode39.Name = "节点44"
        TreeNode39.Text = "匹配网址URL"
        TreeNode40.Name = "节点45"
        TreeNode40.Text = "匹配网站域名"
        TreeNode41.Name = "节点46"
        TreeNode41.Text = "匹配IP地址"
        TreeNode42.Name = "节点47"
        TreeNode42.Text = "匹配Email地址"
        TreeNode43.Name = "节点48"
        TreeNode43.Text = "匹配图片引用地址"
        TreeNode44.Name = "节点50"
        TreeNode44.Text = "匹配密码是否合法"
        TreeNode45.Name = "节点49"
        TreeNode45.Text = "匹配帐号是否合法"
        TreeNode46.Name = "节点40"
        TreeNode46.Text = "网页相关"
        TreeNode47.Name = "节点52"
        TreeNode47.Text = "匹配国内电话号码"
        TreeNode48.Name = "节点53"
        TreeNode48.Text = "匹配手机号码"
        TreeNode49.Name = "节点54"
        TreeNode49.Text = "匹配腾讯QQ号"
        TreeNode50.Name = "节点55"
        TreeNode50.Text = "匹配中国邮政编码"
        TreeNode51.Name = "节点56"
        TreeNode51.Text = "匹配身份证号码"
        TreeNode52.Name = "节点57"
        TreeNode52.Text = "匹配特定的数字"
        TreeNode53.Name = "节点51"
        TreeNode53.Text = "匹配相关数字"
        TreeNode54.Name = "节点59"
        TreeNode54.Text = "匹配中文字符"
        TreeNode55.Name = "节点60"
        TreeNode55.Text = "匹配双字节字符"
        TreeNode56.Name = "节点61"
        TreeNode56.Text = "匹配空白行"
        TreeNode57.Name = "节点62"
        TreeNode57.Text = "匹配首尾空白字符"
        TreeNode58.Name = "节点63"
        TreeNode58.Text = "匹配特定字符串"
        TreeNode59.Name = "节点64"
        TreeNode59.Text = "匹配多行文本"
        TreeNode60.Name = "节点58"
        TreeNode60.Text = "匹配字符串"
        TreeNode61.Name = "节点39"
        TreeNode61.Text = "常用正则语句"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode35, TreeNode61})
        Me.TreeView1.Size = New System.Drawing.Size(182, 514)
        Me.TreeView1.TabIndex = 27
        '
        'Button_matching
        '
        Me.Button_matching.Location = New System.Drawing.Point(714, 3)
        Me.Button_matching.Name = "Button_matching"
        Me.Button_matching.Size = New System.Drawing.Size(40, 78)
        Me.Button_matching.TabIndex = 26
        Me.Button_matching.Text = "正则匹配"
        Me.Button_matching.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(193, 427)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 17)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "匹配后："
        '
        'ListView_result
        '
        Me.ListView_result.Location = New System.Drawing.Point(250, 427)
        Me.ListView_result.Name = "ListView_result"
        Me.ListView_result.Size = New System.Drawing.Size(502, 307)
        Me.ListView_result.TabIndex = 24
        Me.ListView_result.UseCompatibleStateImageBehavior = False
        '
        'Text_p_data
        '
        Me.Text_p_data.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text_p_data.Location = New System.Drawing.Point(252, 87)
        Me.Text_p_data.MaxLength = 327670
        Me.Text_p_data.Multiline = True
        Me.Text_p_data.Name = "Text_p_data"
        Me.Text_p_data.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_p_data.Size = New System.Drawing.Size(502, 299)
        Me.Text_p_data.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(195, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 17)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "源文本："
        '
        'Text_Expression
        '
        Me.Text_Expression.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text_Expression.Location = New System.Drawing.Point(252, 3)
        Me.Text_Expression.Multiline = True
        Me.Text_Expression.Name = "Text_Expression"
        Me.Text_Expression.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_Expression.Size = New System.Drawing.Size(456, 78)
        Me.Text_Expression.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(195, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 17)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "表达式："
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Text_j_cookie)
        Me.TabPage9.Controls.Add(Me.Button_j_update)
        Me.TabPage9.Controls.Add(Me.Button_z_Cookie)
        Me.TabPage9.Controls.Add(Me.Button_j_Cookie)
        Me.TabPage9.Controls.Add(Me.Button_z_POST)
        Me.TabPage9.Controls.Add(Me.Button_j_empty)
        Me.TabPage9.Controls.Add(Me.Button_j_exchange)
        Me.TabPage9.Controls.Add(Me.Button_j_POST)
        Me.TabPage9.Controls.Add(Me.Text_j_result)
        Me.TabPage9.Controls.Add(Me.Text_j_Source)
        Me.TabPage9.Location = New System.Drawing.Point(4, 26)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(761, 741)
        Me.TabPage9.TabIndex = 4
        Me.TabPage9.Text = "数据解析"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Text_j_cookie
        '
        Me.Text_j_cookie.ForeColor = System.Drawing.Color.DimGray
        Me.Text_j_cookie.Location = New System.Drawing.Point(4, 314)
        Me.Text_j_cookie.Multiline = True
        Me.Text_j_cookie.Name = "Text_j_cookie"
        Me.Text_j_cookie.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_j_cookie.Size = New System.Drawing.Size(752, 102)
        Me.Text_j_cookie.TabIndex = 12
        Me.Text_j_cookie.Text = "新Cookies专用编辑框"
        '
        'Button_j_update
        '
        Me.Button_j_update.Location = New System.Drawing.Point(434, 276)
        Me.Button_j_update.Name = "Button_j_update"
        Me.Button_j_update.Size = New System.Drawing.Size(105, 32)
        Me.Button_j_update.TabIndex = 11
        Me.Button_j_update.Text = "Cookie合并更新"
        Me.Button_j_update.UseVisualStyleBackColor = True
        '
        'Button_z_Cookie
        '
        Me.Button_z_Cookie.Location = New System.Drawing.Point(324, 276)
        Me.Button_z_Cookie.Name = "Button_z_Cookie"
        Me.Button_z_Cookie.Size = New System.Drawing.Size(105, 32)
        Me.Button_z_Cookie.TabIndex = 10
        Me.Button_z_Cookie.Text = "Cookie数据组合"
        Me.Button_z_Cookie.UseVisualStyleBackColor = True
        '
        'Button_j_Cookie
        '
        Me.Button_j_Cookie.Location = New System.Drawing.Point(214, 276)
        Me.Button_j_Cookie.Name = "Button_j_Cookie"
        Me.Button_j_Cookie.Size = New System.Drawing.Size(105, 32)
        Me.Button_j_Cookie.TabIndex = 9
        Me.Button_j_Cookie.Text = "Cookie数据解析"
        Me.Button_j_Cookie.UseVisualStyleBackColor = True
        '
        'Button_z_POST
        '
        Me.Button_z_POST.Location = New System.Drawing.Point(111, 276)
        Me.Button_z_POST.Name = "Button_z_POST"
        Me.Button_z_POST.Size = New System.Drawing.Size(98, 32)
        Me.Button_z_POST.TabIndex = 8
        Me.Button_z_POST.Text = "POST数据组合"
        Me.Button_z_POST.UseVisualStyleBackColor = True
        '
        'Button_j_empty
        '
        Me.Button_j_empty.Location = New System.Drawing.Point(649, 276)
        Me.Button_j_empty.Name = "Button_j_empty"
        Me.Button_j_empty.Size = New System.Drawing.Size(100, 32)
        Me.Button_j_empty.TabIndex = 7
        Me.Button_j_empty.Text = "××一键清空××"
        Me.Button_j_empty.UseVisualStyleBackColor = True
        '
        'Button_j_exchange
        '
        Me.Button_j_exchange.Location = New System.Drawing.Point(544, 276)
        Me.Button_j_exchange.Name = "Button_j_exchange"
        Me.Button_j_exchange.Size = New System.Drawing.Size(100, 32)
        Me.Button_j_exchange.TabIndex = 6
        Me.Button_j_exchange.Text = "↑↓上下互换↓↑"
        Me.Button_j_exchange.UseVisualStyleBackColor = True
        '
        'Button_j_POST
        '
        Me.Button_j_POST.Location = New System.Drawing.Point(8, 276)
        Me.Button_j_POST.Name = "Button_j_POST"
        Me.Button_j_POST.Size = New System.Drawing.Size(98, 32)
        Me.Button_j_POST.TabIndex = 5
        Me.Button_j_POST.Text = "POST数据解析"
        Me.Button_j_POST.UseVisualStyleBackColor = True
        '
        'Text_j_result
        '
        Me.Text_j_result.Location = New System.Drawing.Point(4, 422)
        Me.Text_j_result.Multiline = True
        Me.Text_j_result.Name = "Text_j_result"
        Me.Text_j_result.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_j_result.Size = New System.Drawing.Size(752, 312)
        Me.Text_j_result.TabIndex = 3
        '
        'Text_j_Source
        '
        Me.Text_j_Source.Location = New System.Drawing.Point(4, 6)
        Me.Text_j_Source.Multiline = True
        Me.Text_j_Source.Name = "Text_j_Source"
        Me.Text_j_Source.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_j_Source.Size = New System.Drawing.Size(752, 264)
        Me.Text_j_Source.TabIndex = 2
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Text_cap)
        Me.TabPage10.Controls.Add(Me.Label18)
        Me.TabPage10.Controls.Add(Me.Text_cap_len)
        Me.TabPage10.Controls.Add(Me.Picture_cap)
        Me.TabPage10.Controls.Add(Me.Check_cap)
        Me.TabPage10.Controls.Add(Me.Check_return)
        Me.TabPage10.Controls.Add(Me.Button_m_stop)
        Me.TabPage10.Controls.Add(Me.Button_m_start)
        Me.TabPage10.Controls.Add(Me.Button_m_export)
        Me.TabPage10.Controls.Add(Me.Button_m_paste)
        Me.TabPage10.Controls.Add(Me.Button_m_empty_l)
        Me.TabPage10.Controls.Add(Me.Button_m_empty_e)
        Me.TabPage10.Controls.Add(Me.Button_m_add)
        Me.TabPage10.Controls.Add(Me.Label17)
        Me.TabPage10.Controls.Add(Me.Text_m_time)
        Me.TabPage10.Controls.Add(Me.Label16)
        Me.TabPage10.Controls.Add(Me.Text_m_key)
        Me.TabPage10.Controls.Add(Me.Label15)
        Me.TabPage10.Controls.Add(Me.Text_m_header)
        Me.TabPage10.Controls.Add(Me.Label13)
        Me.TabPage10.Controls.Add(Me.Text_m_data)
        Me.TabPage10.Controls.Add(Me.Label14)
        Me.TabPage10.Controls.Add(Me.Combo_method)
        Me.TabPage10.Controls.Add(Me.Label10)
        Me.TabPage10.Controls.Add(Me.Text_m_url)
        Me.TabPage10.Controls.Add(Me.Label12)
        Me.TabPage10.Controls.Add(Me.Text_echo)
        Me.TabPage10.Controls.Add(Me.ListView1)
        Me.TabPage10.Location = New System.Drawing.Point(4, 26)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(761, 741)
        Me.TabPage10.TabIndex = 5
        Me.TabPage10.Text = "POST封包模拟提交"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Text_cap
        '
        Me.Text_cap.Location = New System.Drawing.Point(667, 426)
        Me.Text_cap.Name = "Text_cap"
        Me.Text_cap.Size = New System.Drawing.Size(79, 23)
        Me.Text_cap.TabIndex = 46
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(613, 429)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 20)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "Code："
        '
        'Text_cap_len
        '
        Me.Text_cap_len.Location = New System.Drawing.Point(717, 324)
        Me.Text_cap_len.Name = "Text_cap_len"
        Me.Text_cap_len.Size = New System.Drawing.Size(30, 23)
        Me.Text_cap_len.TabIndex = 44
        Me.Text_cap_len.Text = "4"
        Me.Text_cap_len.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Picture_cap
        '
        Me.Picture_cap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Picture_cap.Location = New System.Drawing.Point(615, 353)
        Me.Picture_cap.Name = "Picture_cap"
        Me.Picture_cap.Size = New System.Drawing.Size(132, 67)
        Me.Picture_cap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Picture_cap.TabIndex = 43
        Me.Picture_cap.TabStop = False
        '
        'Check_cap
        '
        Me.Check_cap.AutoSize = True
        Me.Check_cap.Location = New System.Drawing.Point(615, 326)
        Me.Check_cap.Name = "Check_cap"
        Me.Check_cap.Size = New System.Drawing.Size(99, 21)
        Me.Check_cap.TabIndex = 42
        Me.Check_cap.Text = "返回验证码："
        Me.Check_cap.UseVisualStyleBackColor = True
        '
        'Check_return
        '
        Me.Check_return.AutoSize = True
        Me.Check_return.Location = New System.Drawing.Point(615, 288)
        Me.Check_return.Name = "Check_return"
        Me.Check_return.Size = New System.Drawing.Size(135, 38)
        Me.Check_return.TabIndex = 41
        Me.Check_return.Text = "显示返回数据" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文本大的不建议返回"
        Me.Check_return.UseVisualStyleBackColor = True
        '
        'Button_m_stop
        '
        Me.Button_m_stop.Location = New System.Drawing.Point(541, 425)
        Me.Button_m_stop.Name = "Button_m_stop"
        Me.Button_m_stop.Size = New System.Drawing.Size(70, 30)
        Me.Button_m_stop.TabIndex = 40
        Me.Button_m_stop.Text = "终止任务"
        Me.Button_m_stop.UseVisualStyleBackColor = True
        '
        'Button_m_start
        '
        Me.Button_m_start.Location = New System.Drawing.Point(466, 425)
        Me.Button_m_start.Name = "Button_m_start"
        Me.Button_m_start.Size = New System.Drawing.Size(70, 30)
        Me.Button_m_start.TabIndex = 39
        Me.Button_m_start.Text = "开始任务"
        Me.Button_m_start.UseVisualStyleBackColor = True
        '
        'Button_m_export
        '
        Me.Button_m_export.Location = New System.Drawing.Point(107, 425)
        Me.Button_m_export.Name = "Button_m_export"
        Me.Button_m_export.Size = New System.Drawing.Size(90, 30)
        Me.Button_m_export.TabIndex = 38
        Me.Button_m_export.Text = "导出任务文本"
        Me.Button_m_export.UseVisualStyleBackColor = True
        '
        'Button_m_paste
        '
        Me.Button_m_paste.Location = New System.Drawing.Point(12, 425)
        Me.Button_m_paste.Name = "Button_m_paste"
        Me.Button_m_paste.Size = New System.Drawing.Size(90, 30)
        Me.Button_m_paste.TabIndex = 37
        Me.Button_m_paste.Text = "粘贴任务文本"
        Me.Button_m_paste.UseVisualStyleBackColor = True
        '
        'Button_m_empty_l
        '
        Me.Button_m_empty_l.Location = New System.Drawing.Point(372, 425)
        Me.Button_m_empty_l.Name = "Button_m_empty_l"
        Me.Button_m_empty_l.Size = New System.Drawing.Size(89, 30)
        Me.Button_m_empty_l.TabIndex = 35
        Me.Button_m_empty_l.Text = "清空任务列表"
        Me.Button_m_empty_l.UseVisualStyleBackColor = True
        '
        'Button_m_empty_e
        '
        Me.Button_m_empty_e.Location = New System.Drawing.Point(287, 425)
        Me.Button_m_empty_e.Name = "Button_m_empty_e"
        Me.Button_m_empty_e.Size = New System.Drawing.Size(80, 30)
        Me.Button_m_empty_e.TabIndex = 34
        Me.Button_m_empty_e.Text = "清空编辑框"
        Me.Button_m_empty_e.UseVisualStyleBackColor = True
        '
        'Button_m_add
        '
        Me.Button_m_add.Location = New System.Drawing.Point(202, 425)
        Me.Button_m_add.Name = "Button_m_add"
        Me.Button_m_add.Size = New System.Drawing.Size(80, 30)
        Me.Button_m_add.TabIndex = 33
        Me.Button_m_add.Text = "添加到任务"
        Me.Button_m_add.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(719, 261)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 17)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "毫秒"
        '
        'Text_m_time
        '
        Me.Text_m_time.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Text_m_time.Location = New System.Drawing.Point(656, 258)
        Me.Text_m_time.Name = "Text_m_time"
        Me.Text_m_time.Size = New System.Drawing.Size(63, 23)
        Me.Text_m_time.TabIndex = 31
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(612, 260)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 17)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Time："
        '
        'Text_m_key
        '
        Me.Text_m_key.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Text_m_key.Location = New System.Drawing.Point(482, 258)
        Me.Text_m_key.Name = "Text_m_key"
        Me.Text_m_key.Size = New System.Drawing.Size(129, 23)
        Me.Text_m_key.TabIndex = 29
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(443, 260)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 17)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Key："
        '
        'Text_m_header
        '
        Me.Text_m_header.Location = New System.Drawing.Point(44, 351)
        Me.Text_m_header.Multiline = True
        Me.Text_m_header.Name = "Text_m_header"
        Me.Text_m_header.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_m_header.Size = New System.Drawing.Size(567, 68)
        Me.Text_m_header.TabIndex = 27
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 352)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 17)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Head："
        '
        'Text_m_data
        '
        Me.Text_m_data.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text_m_data.Location = New System.Drawing.Point(44, 288)
        Me.Text_m_data.Multiline = True
        Me.Text_m_data.Name = "Text_m_data"
        Me.Text_m_data.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_m_data.Size = New System.Drawing.Size(567, 57)
        Me.Text_m_data.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(0, 289)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 17)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Data："
        '
        'Combo_method
        '
        Me.Combo_method.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_method.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Combo_method.FormattingEnabled = True
        Me.Combo_method.Items.AddRange(New Object() {"GET", "POST"})
        Me.Combo_method.Location = New System.Drawing.Point(363, 257)
        Me.Combo_method.Name = "Combo_method"
        Me.Combo_method.Size = New System.Drawing.Size(77, 25)
        Me.Combo_method.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(301, 261)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 17)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Method："
        '
        'Text_m_url
        '
        Me.Text_m_url.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Text_m_url.Location = New System.Drawing.Point(44, 258)
        Me.Text_m_url.Name = "Text_m_url"
        Me.Text_m_url.Size = New System.Drawing.Size(256, 23)
        Me.Text_m_url.TabIndex = 17
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 260)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 17)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "URL："
        '
        'Text_echo
        '
        Me.Text_echo.Location = New System.Drawing.Point(7, 461)
        Me.Text_echo.Multiline = True
        Me.Text_echo.Name = "Text_echo"
        Me.Text_echo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_echo.Size = New System.Drawing.Size(744, 273)
        Me.Text_echo.TabIndex = 1
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(7, 3)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(744, 248)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'Main_F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 768)
        Me.Controls.Add(Me.TabControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main_F"
        Me.Text = "Form1"
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.Picture_code, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.Picture_cap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button_move As Button
    Friend WithEvents Text_IP As TextBox
    Friend WithEvents Check_IP As CheckBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Text_return As TextBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Text_SetHeader As TextBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents Text_setcookies As TextBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents Picture_code As PictureBox
    Friend WithEvents Check_r_cap As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button_Open As Button
    Friend WithEvents Text_Flie As TextBox
    Friend WithEvents Check_send As CheckBox
    Friend WithEvents Text_Header As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Text_Cookies As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Text_Data As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Button_empty As Button
    Friend WithEvents Button_send As Button
    Friend WithEvents type_method As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Text_Url As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents Button_f_empty As Button
    Friend WithEvents Button_exchange As Button
    Friend WithEvents Button_translate As Button
    Friend WithEvents Text_Result As TextBox
    Friend WithEvents Text_Source As TextBox
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents Button_AnsiTousc2 As Button
    Friend WithEvents Button_usc2Toansi As Button
    Friend WithEvents Button_b_empty As Button
    Friend WithEvents Button_b_exchange As Button
    Friend WithEvents Button_Time_str As Button
    Friend WithEvents Button_Str_time As Button
    Friend WithEvents Button_MD5S As Button
    Friend WithEvents Button_MD5 As Button
    Friend WithEvents Button_BASED As Button
    Friend WithEvents Button_BASEE As Button
    Friend WithEvents Button_GBKD As Button
    Friend WithEvents Button_GBKE As Button
    Friend WithEvents Button_UTF8D As Button
    Friend WithEvents Button_UTF8E As Button
    Friend WithEvents Text_b_result As TextBox
    Friend WithEvents Text_b_Source As TextBox
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents Label_z_num As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label_m_num As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Text_Explain As TextBox
    Friend WithEvents TreeView1 As TreeView
    Friend WithEvents Button_matching As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents ListView_result As ListView
    Friend WithEvents Text_p_data As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Text_Expression As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents Text_j_cookie As TextBox
    Friend WithEvents Button_j_update As Button
    Friend WithEvents Button_z_Cookie As Button
    Friend WithEvents Button_j_Cookie As Button
    Friend WithEvents Button_z_POST As Button
    Friend WithEvents Button_j_empty As Button
    Friend WithEvents Button_j_exchange As Button
    Friend WithEvents Button_j_POST As Button
    Friend WithEvents Text_j_result As TextBox
    Friend WithEvents Text_j_Source As TextBox
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents Text_cap As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Text_cap_len As TextBox
    Friend WithEvents Picture_cap As PictureBox
    Friend WithEvents Check_cap As CheckBox
    Friend WithEvents Check_return As CheckBox
    Friend WithEvents Button_m_stop As Button
    Friend WithEvents Button_m_start As Button
    Friend WithEvents Button_m_export As Button
    Friend WithEvents Button_m_paste As Button
    Friend WithEvents Button_m_empty_l As Button
    Friend WithEvents Button_m_empty_e As Button
    Friend WithEvents Button_m_add As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents Text_m_time As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Text_m_key As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Text_m_header As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Text_m_data As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Combo_method As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Text_m_url As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Text_echo As TextBox
    Friend WithEvents ListView1 As ListView
End Class
