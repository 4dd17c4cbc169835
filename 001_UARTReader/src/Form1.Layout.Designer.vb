Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Form1))
        MenuPORT = New ToolStripMenuItem()
        comport_combobox = New ToolStripComboBox()
        MenuBaudRate = New ToolStripMenuItem()
        baudrate_combobox = New ToolStripComboBox()
        ReadToolStripMenuItem = New ToolStripMenuItem()
        MenuStop = New ToolStripMenuItem()
        MenuSave = New ToolStripMenuItem()
        MenuCopy = New ToolStripMenuItem()
        MenuClear = New ToolStripMenuItem()
        MenuStatus = New ToolStripTextBox()
        MenuRead = New MenuStrip()
        logoPictureBox = New PictureBox()
        validity_lbl = New Label()
        Username_lbl = New Label()
        Left_red = New Panel()
        hwsolution_btn = New Button()
        i2c_btn = New Button()
        Rffe_btn = New Button()
        MemoryFinder_Menubtn = New Button()
        ICFinder_Menubtn = New Button()
        UART_Menubtn = New Button()
        UART_Panel = New Panel()
        uart_inside_layout = New TableLayoutPanel()
        TableLayoutPanel6 = New TableLayoutPanel()
        UARTLog_Table = New TableLayoutPanel()
        UART_Textbox = New TextBox()
        TableLayoutPanel7 = New TableLayoutPanel()
        AIWebView = New Microsoft.Web.WebView2.WinForms.WebView2()
        TableLayoutPanel2 = New TableLayoutPanel()
        Connect_btn = New Button()
        UARTLog_Heading_lbl = New Label()
        CopyLog_btn = New Button()
        TableLayoutPanel12 = New TableLayoutPanel()
        Btn_Refresh_gpt = New Button()
        Label1 = New Label()
        ICFinder_Panel = New Panel()
        ic_insidepanel = New TableLayoutPanel()
        IC_Table = New Zuby.ADGV.AdvancedDataGridView()
        TableLayoutPanel4 = New TableLayoutPanel()
        IC_txtSearch = New TextBox()
        IC_btnSearch = New Button()
        IC_clearbtn = New Button()
        Memory_Panel = New Panel()
        Memory_Table = New Zuby.ADGV.AdvancedDataGridView()
        TableLayoutPanel5 = New TableLayoutPanel()
        txt_memorysearch = New TextBox()
        clear_btn = New Button()
        memorySearch_btn = New Button()
        TableLayoutPanel1 = New TableLayoutPanel()
        mblsolutions_btn = New Button()
        Schematic_btn = New Button()
        Bitmap_btn = New Button()
        Menu_Panel = New Panel()
        header_Panel = New TableLayoutPanel()
        Right_Red = New Panel()
        TableLayoutPanel3 = New TableLayoutPanel()
        MenuHeading_Panel = New TableLayoutPanel()
        dashboard_panel = New Panel()
        TableLayoutPanel8 = New TableLayoutPanel()
        dashboard_Pic = New PictureBox()
        lblDashboardTitle = New Label()
        lblAnnouncement = New RichTextBox()
        TableLayoutPanel9 = New TableLayoutPanel()
        TableLayoutPanel11 = New TableLayoutPanel()
        LinkLabel1 = New LinkLabel()
        Label2 = New Label()
        lblVersion = New Label()
        TableLayoutPanel10 = New TableLayoutPanel()
        LinkLabel2 = New LinkLabel()
        Label3 = New Label()
        MenuRead.SuspendLayout()
        CType(logoPictureBox, ComponentModel.ISupportInitialize).BeginInit()
        UART_Panel.SuspendLayout()
        uart_inside_layout.SuspendLayout()
        TableLayoutPanel6.SuspendLayout()
        UARTLog_Table.SuspendLayout()
        TableLayoutPanel7.SuspendLayout()
        CType(AIWebView, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel2.SuspendLayout()
        TableLayoutPanel12.SuspendLayout()
        ICFinder_Panel.SuspendLayout()
        ic_insidepanel.SuspendLayout()
        CType(IC_Table, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel4.SuspendLayout()
        Memory_Panel.SuspendLayout()
        CType(Memory_Table, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel5.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        Menu_Panel.SuspendLayout()
        header_Panel.SuspendLayout()
        TableLayoutPanel3.SuspendLayout()
        MenuHeading_Panel.SuspendLayout()
        dashboard_panel.SuspendLayout()
        TableLayoutPanel8.SuspendLayout()
        CType(dashboard_Pic, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel9.SuspendLayout()
        TableLayoutPanel11.SuspendLayout()
        TableLayoutPanel10.SuspendLayout()
        SuspendLayout()
        ' MenuPORT
        MenuPORT.Name = "MenuPORT"
        MenuPORT.Size = New Size(106, 38)
        MenuPORT.Text = "COM Port"
        ' comport_combobox
        comport_combobox.Name = "comport_combobox"
        comport_combobox.Size = New Size(123, 38)
        ' MenuBaudRate
        MenuBaudRate.Name = "MenuBaudRate"
        MenuBaudRate.Size = New Size(108, 38)
        MenuBaudRate.Text = "Baud Rate"
        ' baudrate_combobox
        baudrate_combobox.Name = "baudrate_combobox"
        baudrate_combobox.Size = New Size(123, 38)
        ' ReadToolStripMenuItem
        ReadToolStripMenuItem.Name = "ReadToolStripMenuItem"
        ReadToolStripMenuItem.Size = New Size(93, 38)
        ReadToolStripMenuItem.Text = "Connect"
        ' MenuStop
        MenuStop.Name = "MenuStop"
        MenuStop.Size = New Size(71, 38)
        MenuStop.Text = "Close"
        ' MenuSave
        MenuSave.Name = "MenuSave"
        MenuSave.Size = New Size(65, 38)
        MenuSave.Text = "Save"
        ' MenuCopy
        MenuCopy.Name = "MenuCopy"
        MenuCopy.Size = New Size(70, 38)
        MenuCopy.Text = "Copy"
        ' MenuClear
        MenuClear.Name = "MenuClear"
        MenuClear.Size = New Size(67, 38)
        MenuClear.Text = "Clear"
        ' MenuStatus
        MenuStatus.Alignment = ToolStripItemAlignment.Right
        MenuStatus.BackColor = Color.Teal
        MenuStatus.ForeColor = Color.White
        MenuStatus.Margin = New Padding(2, 0, 12, 0)
        MenuStatus.Name = "MenuStatus"
        MenuStatus.ReadOnly = True
        MenuStatus.Size = New Size(350, 38)
        MenuStatus.Text = "Status"
        MenuStatus.TextBoxTextAlign = HorizontalAlignment.Right
        ' MenuRead
        MenuRead.AutoSize = False
        MenuRead.BackColor = Color.SteelBlue
        MenuRead.Dock = DockStyle.Fill
        MenuRead.ForeColor = Color.White
        MenuRead.ImageScalingSize = New Size(24, 24)
        MenuRead.Items.AddRange(New ToolStripItem() {MenuPORT, comport_combobox, MenuBaudRate, baudrate_combobox, ReadToolStripMenuItem, MenuStop, MenuSave, MenuCopy, MenuClear, MenuStatus})
        MenuRead.Location = New Point(0, 0)
        MenuRead.Name = "MenuRead"
        MenuRead.Size = New Size(1880, 42)
        MenuRead.TabIndex = 8
        MenuRead.Text = "MenuStrip1"
        ' logoPictureBox
        logoPictureBox.Image = CType(resources.GetObject("logoPictureBox.Image"), Image)
        logoPictureBox.Location = New Point(604, 3)
        logoPictureBox.Margin = New Padding(1, 3, 1, 3)
        logoPictureBox.Name = "logoPictureBox"
        logoPictureBox.Size = New Size(650, 70)
        logoPictureBox.SizeMode = PictureBoxSizeMode.StretchImage
        logoPictureBox.TabIndex = 15
        logoPictureBox.TabStop = False
        ' validity_lbl
        validity_lbl.AutoSize = True
        validity_lbl.Dock = DockStyle.Fill
        validity_lbl.ForeColor = SystemColors.ButtonHighlight
        validity_lbl.Location = New Point(181, 47)
        validity_lbl.Margin = New Padding(1, 10, 1, 0)
        validity_lbl.Name = "validity_lbl"
        validity_lbl.Size = New Size(209, 28)
        validity_lbl.TabIndex = 17
        validity_lbl.Text = "Validity"
        validity_lbl.TextAlign = ContentAlignment.TopRight
        ' Username_lbl
        Username_lbl.AutoSize = True
        Username_lbl.Dock = DockStyle.Fill
        Username_lbl.ForeColor = SystemColors.ButtonHighlight
        Username_lbl.Location = New Point(181, 10)
        Username_lbl.Margin = New Padding(1, 10, 1, 0)
        Username_lbl.Name = "Username_lbl"
        Username_lbl.Size = New Size(209, 27)
        Username_lbl.TabIndex = 16
        Username_lbl.Text = "Welcome : User"
        Username_lbl.TextAlign = ContentAlignment.TopRight
        ' Left_red
        Left_red.BackColor = Color.Red
        Left_red.Location = New Point(1, 3)
        Left_red.Margin = New Padding(1, 3, 1, 3)
        Left_red.Name = "Left_red"
        Left_red.Size = New Size(20, 70)
        Left_red.TabIndex = 13
        ' hwsolution_btn
        hwsolution_btn.BackColor = Color.Beige
        hwsolution_btn.Dock = DockStyle.Fill
        hwsolution_btn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        hwsolution_btn.Location = New Point(1, 640)
        hwsolution_btn.Margin = New Padding(1, 3, 1, 3)
        hwsolution_btn.Name = "hwsolution_btn"
        hwsolution_btn.Size = New Size(178, 85)
        hwsolution_btn.TabIndex = 5
        hwsolution_btn.Text = "Hardware Solutions"
        hwsolution_btn.UseVisualStyleBackColor = False
        ' i2c_btn
        i2c_btn.BackColor = Color.Beige
        i2c_btn.Dock = DockStyle.Fill
        i2c_btn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        i2c_btn.Location = New Point(1, 367)
        i2c_btn.Margin = New Padding(1, 3, 1, 3)
        i2c_btn.Name = "i2c_btn"
        i2c_btn.Size = New Size(178, 85)
        i2c_btn.TabIndex = 4
        i2c_btn.Text = "I2C Reader"
        i2c_btn.UseVisualStyleBackColor = False
        ' Rffe_btn
        Rffe_btn.BackColor = Color.Beige
        Rffe_btn.Dock = DockStyle.Fill
        Rffe_btn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        Rffe_btn.Location = New Point(1, 276)
        Rffe_btn.Margin = New Padding(1, 3, 1, 3)
        Rffe_btn.Name = "Rffe_btn"
        Rffe_btn.Size = New Size(178, 85)
        Rffe_btn.TabIndex = 3
        Rffe_btn.Text = "RFFE Tester"
        Rffe_btn.UseVisualStyleBackColor = False
        ' MemoryFinder_Menubtn
        MemoryFinder_Menubtn.Dock = DockStyle.Fill
        MemoryFinder_Menubtn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        MemoryFinder_Menubtn.Location = New Point(1, 185)
        MemoryFinder_Menubtn.Margin = New Padding(1, 3, 1, 3)
        MemoryFinder_Menubtn.Name = "MemoryFinder_Menubtn"
        MemoryFinder_Menubtn.Size = New Size(178, 85)
        MemoryFinder_Menubtn.TabIndex = 2
        MemoryFinder_Menubtn.Text = "EMMC && UFS RAM Database"
        MemoryFinder_Menubtn.UseVisualStyleBackColor = True
        ' ICFinder_Menubtn
        ICFinder_Menubtn.Dock = DockStyle.Fill
        ICFinder_Menubtn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        ICFinder_Menubtn.Location = New Point(1, 94)
        ICFinder_Menubtn.Margin = New Padding(1, 3, 1, 3)
        ICFinder_Menubtn.Name = "ICFinder_Menubtn"
        ICFinder_Menubtn.Size = New Size(178, 85)
        ICFinder_Menubtn.TabIndex = 1
        ICFinder_Menubtn.Text = "IC Database"
        ICFinder_Menubtn.UseVisualStyleBackColor = True
        ' UART_Menubtn
        UART_Menubtn.Dock = DockStyle.Fill
        UART_Menubtn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        UART_Menubtn.Location = New Point(1, 3)
        UART_Menubtn.Margin = New Padding(1, 3, 1, 3)
        UART_Menubtn.Name = "UART_Menubtn"
        UART_Menubtn.Size = New Size(178, 85)
        UART_Menubtn.TabIndex = 0
        UART_Menubtn.Text = "UART"
        UART_Menubtn.UseVisualStyleBackColor = True
        ' UART_Panel
        UART_Panel.Controls.Add(uart_inside_layout)
        UART_Panel.Location = New Point(193, 234)
        UART_Panel.Margin = New Padding(1, 3, 1, 3)
        UART_Panel.Name = "UART_Panel"
        UART_Panel.Size = New Size(1134, 561)
        UART_Panel.TabIndex = 18
        ' uart_inside_layout
        uart_inside_layout.ColumnCount = 1
        uart_inside_layout.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 243F))
        uart_inside_layout.Controls.Add(TableLayoutPanel6, 0, 0)
        uart_inside_layout.Dock = DockStyle.Fill
        uart_inside_layout.Location = New Point(0, 0)
        uart_inside_layout.Margin = New Padding(1, 3, 1, 3)
        uart_inside_layout.Name = "uart_inside_layout"
        uart_inside_layout.RowCount = 1
        uart_inside_layout.RowStyles.Add(New RowStyle())
        uart_inside_layout.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        uart_inside_layout.Size = New Size(1134, 561)
        uart_inside_layout.TabIndex = 6
        ' TableLayoutPanel6
        TableLayoutPanel6.ColumnCount = 2
        TableLayoutPanel6.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 40F))
        TableLayoutPanel6.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 60F))
        TableLayoutPanel6.Controls.Add(UARTLog_Table, 0, 1)
        TableLayoutPanel6.Controls.Add(TableLayoutPanel7, 1, 1)
        TableLayoutPanel6.Controls.Add(TableLayoutPanel2, 0, 0)
        TableLayoutPanel6.Controls.Add(TableLayoutPanel12, 1, 0)
        TableLayoutPanel6.Dock = DockStyle.Fill
        TableLayoutPanel6.Location = New Point(3, 3)
        TableLayoutPanel6.Name = "TableLayoutPanel6"
        TableLayoutPanel6.RowCount = 2
        TableLayoutPanel6.RowStyles.Add(New RowStyle(SizeType.Absolute, 50F))
        TableLayoutPanel6.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel6.Size = New Size(1128, 555)
        TableLayoutPanel6.TabIndex = 1
        ' UARTLog_Table
        UARTLog_Table.ColumnCount = 1
        UARTLog_Table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        UARTLog_Table.Controls.Add(UART_Textbox, 0, 0)
        UARTLog_Table.Dock = DockStyle.Fill
        UARTLog_Table.Location = New Point(3, 53)
        UARTLog_Table.Name = "UARTLog_Table"
        UARTLog_Table.RowCount = 1
        UARTLog_Table.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        UARTLog_Table.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        UARTLog_Table.Size = New Size(445, 499)
        UARTLog_Table.TabIndex = 3
        ' UART_Textbox
        UART_Textbox.BackColor = Color.LightGray
        UART_Textbox.BorderStyle = BorderStyle.None
        UART_Textbox.Dock = DockStyle.Fill
        UART_Textbox.Font = New Font("Sitka Heading", 10F, FontStyle.Bold Or FontStyle.Italic)
        UART_Textbox.ForeColor = Color.DarkSlateGray
        UART_Textbox.Location = New Point(1, 3)
        UART_Textbox.Margin = New Padding(1, 3, 7, 3)
        UART_Textbox.Multiline = True
        UART_Textbox.Name = "UART_Textbox"
        UART_Textbox.ScrollBars = ScrollBars.Vertical
        UART_Textbox.Size = New Size(437, 493)
        UART_Textbox.TabIndex = 2
        ' TableLayoutPanel7
        TableLayoutPanel7.ColumnCount = 1
        TableLayoutPanel7.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel7.Controls.Add(AIWebView, 0, 0)
        TableLayoutPanel7.Dock = DockStyle.Fill
        TableLayoutPanel7.Location = New Point(454, 53)
        TableLayoutPanel7.Name = "TableLayoutPanel7"
        TableLayoutPanel7.RowCount = 1
        TableLayoutPanel7.RowStyles.Add(New RowStyle())
        TableLayoutPanel7.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel7.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel7.Size = New Size(671, 499)
        TableLayoutPanel7.TabIndex = 5
        ' AIWebView
        AIWebView.AllowExternalDrop = True
        AIWebView.CreationProperties = Nothing
        AIWebView.DefaultBackgroundColor = Color.White
        AIWebView.Dock = DockStyle.Fill
        AIWebView.Location = New Point(3, 3)
        AIWebView.Name = "AIWebView"
        AIWebView.Size = New Size(665, 493)
        AIWebView.TabIndex = 0
        AIWebView.ZoomFactor = 1R
        ' TableLayoutPanel2
        TableLayoutPanel2.ColumnCount = 3
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 40F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 40F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 19.999996F))
        TableLayoutPanel2.Controls.Add(Connect_btn, 1, 0)
        TableLayoutPanel2.Controls.Add(UARTLog_Heading_lbl, 0, 0)
        TableLayoutPanel2.Controls.Add(CopyLog_btn, 2, 0)
        TableLayoutPanel2.Dock = DockStyle.Fill
        TableLayoutPanel2.Location = New Point(3, 3)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 1
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel2.Size = New Size(445, 44)
        TableLayoutPanel2.TabIndex = 6
        ' Connect_btn
        Connect_btn.BackColor = Color.MediumSeaGreen
        Connect_btn.Dock = DockStyle.Fill
        Connect_btn.ForeColor = Color.White
        Connect_btn.Location = New Point(178, 0)
        Connect_btn.Margin = New Padding(0)
        Connect_btn.Name = "Connect_btn"
        Connect_btn.Size = New Size(178, 44)
        Connect_btn.TabIndex = 15
        Connect_btn.Text = "Connect Mobile"
        Connect_btn.UseVisualStyleBackColor = False
        ' UARTLog_Heading_lbl
        UARTLog_Heading_lbl.AutoSize = True
        UARTLog_Heading_lbl.Font = New Font("Sitka Heading", 12F, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        UARTLog_Heading_lbl.Location = New Point(3, 0)
        UARTLog_Heading_lbl.Name = "UARTLog_Heading_lbl"
        UARTLog_Heading_lbl.Size = New Size(125, 35)
        UARTLog_Heading_lbl.TabIndex = 1
        UARTLog_Heading_lbl.Text = "UART LOG"
        UARTLog_Heading_lbl.TextAlign = ContentAlignment.MiddleCenter
        ' CopyLog_btn
        CopyLog_btn.BackColor = Color.MediumSeaGreen
        CopyLog_btn.Dock = DockStyle.Fill
        CopyLog_btn.ForeColor = Color.White
        CopyLog_btn.Location = New Point(356, 0)
        CopyLog_btn.Margin = New Padding(0)
        CopyLog_btn.Name = "CopyLog_btn"
        CopyLog_btn.Size = New Size(89, 44)
        CopyLog_btn.TabIndex = 14
        CopyLog_btn.Text = "Copy Log"
        CopyLog_btn.UseVisualStyleBackColor = False
        ' TableLayoutPanel12
        TableLayoutPanel12.ColumnCount = 2
        TableLayoutPanel12.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel12.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel12.Controls.Add(Btn_Refresh_gpt, 0, 0)
        TableLayoutPanel12.Controls.Add(Label1, 1, 0)
        TableLayoutPanel12.Dock = DockStyle.Fill
        TableLayoutPanel12.Location = New Point(454, 3)
        TableLayoutPanel12.Name = "TableLayoutPanel12"
        TableLayoutPanel12.RowCount = 1
        TableLayoutPanel12.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel12.Size = New Size(671, 44)
        TableLayoutPanel12.TabIndex = 7
        ' Btn_Refresh_gpt
        Btn_Refresh_gpt.BackColor = Color.MediumSeaGreen
        Btn_Refresh_gpt.Dock = DockStyle.Fill
        Btn_Refresh_gpt.ForeColor = Color.White
        Btn_Refresh_gpt.Location = New Point(0, 0)
        Btn_Refresh_gpt.Margin = New Padding(0)
        Btn_Refresh_gpt.Name = "Btn_Refresh_gpt"
        Btn_Refresh_gpt.Size = New Size(150, 44)
        Btn_Refresh_gpt.TabIndex = 15
        Btn_Refresh_gpt.Text = "Refresh ChatGPT"
        Btn_Refresh_gpt.UseVisualStyleBackColor = False
        ' Label1
        Label1.AutoSize = True
        Label1.Dock = DockStyle.Fill
        Label1.Font = New Font("Sitka Heading", 12F, FontStyle.Bold Or FontStyle.Italic)
        Label1.Location = New Point(153, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(515, 44)
        Label1.TabIndex = 4
        Label1.Text = "Rensalin AI Assistant"
        Label1.TextAlign = ContentAlignment.MiddleCenter
        ' ICFinder_Panel
        ICFinder_Panel.Controls.Add(ic_insidepanel)
        ICFinder_Panel.Location = New Point(174, 142)
        ICFinder_Panel.Margin = New Padding(1, 3, 1, 3)
        ICFinder_Panel.Name = "ICFinder_Panel"
        ICFinder_Panel.Size = New Size(831, 412)
        ICFinder_Panel.TabIndex = 19
        ' ic_insidepanel
        ic_insidepanel.ColumnCount = 1
        ic_insidepanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        ic_insidepanel.Controls.Add(IC_Table, 0, 1)
        ic_insidepanel.Controls.Add(TableLayoutPanel4, 0, 0)
        ic_insidepanel.Dock = DockStyle.Fill
        ic_insidepanel.Location = New Point(0, 0)
        ic_insidepanel.Margin = New Padding(1, 3, 1, 3)
        ic_insidepanel.Name = "ic_insidepanel"
        ic_insidepanel.RowCount = 2
        ic_insidepanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 50F))
        ic_insidepanel.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        ic_insidepanel.Size = New Size(831, 412)
        ic_insidepanel.TabIndex = 7
        ' IC_Table
        IC_Table.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        IC_Table.Dock = DockStyle.Fill
        IC_Table.FilterAndSortEnabled = True
        IC_Table.FilterStringChangedInvokeBeforeDatasourceUpdate = True
        IC_Table.Location = New Point(3, 53)
        IC_Table.MaxFilterButtonImageHeight = 23
        IC_Table.Name = "IC_Table"
        IC_Table.RightToLeft = RightToLeft.No
        IC_Table.RowHeadersWidth = 62
        IC_Table.Size = New Size(825, 356)
        IC_Table.SortStringChangedInvokeBeforeDatasourceUpdate = True
        IC_Table.TabIndex = 25
        ' TableLayoutPanel4
        TableLayoutPanel4.ColumnCount = 5
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 250F))
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 100F))
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 7F))
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 100F))
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 29F))
        TableLayoutPanel4.Controls.Add(IC_txtSearch, 0, 0)
        TableLayoutPanel4.Controls.Add(IC_btnSearch, 1, 0)
        TableLayoutPanel4.Controls.Add(IC_clearbtn, 3, 0)
        TableLayoutPanel4.Dock = DockStyle.Fill
        TableLayoutPanel4.Location = New Point(1, 3)
        TableLayoutPanel4.Margin = New Padding(1, 3, 1, 3)
        TableLayoutPanel4.Name = "TableLayoutPanel4"
        TableLayoutPanel4.RowCount = 1
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel4.Size = New Size(829, 44)
        TableLayoutPanel4.TabIndex = 6
        ' IC_txtSearch
        IC_txtSearch.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        IC_txtSearch.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        IC_txtSearch.ForeColor = Color.Gray
        IC_txtSearch.Location = New Point(1, 5)
        IC_txtSearch.Margin = New Padding(1, 3, 1, 3)
        IC_txtSearch.Name = "IC_txtSearch"
        IC_txtSearch.Size = New Size(248, 33)
        IC_txtSearch.TabIndex = 0
        ' IC_btnSearch
        IC_btnSearch.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        IC_btnSearch.BackColor = Color.SteelBlue
        IC_btnSearch.FlatAppearance.BorderSize = 0
        IC_btnSearch.FlatStyle = FlatStyle.Flat
        IC_btnSearch.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        IC_btnSearch.ForeColor = Color.White
        IC_btnSearch.ImageAlign = ContentAlignment.TopCenter
        IC_btnSearch.Location = New Point(250, 4)
        IC_btnSearch.Margin = New Padding(0)
        IC_btnSearch.Name = "IC_btnSearch"
        IC_btnSearch.Size = New Size(100, 35)
        IC_btnSearch.TabIndex = 1
        IC_btnSearch.Text = "Search"
        IC_btnSearch.TextAlign = ContentAlignment.BottomCenter
        IC_btnSearch.UseCompatibleTextRendering = True
        IC_btnSearch.UseVisualStyleBackColor = False
        ' IC_clearbtn
        IC_clearbtn.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        IC_clearbtn.BackColor = Color.SteelBlue
        IC_clearbtn.FlatAppearance.BorderSize = 0
        IC_clearbtn.FlatStyle = FlatStyle.Flat
        IC_clearbtn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        IC_clearbtn.ForeColor = Color.White
        IC_clearbtn.ImageAlign = ContentAlignment.TopCenter
        IC_clearbtn.Location = New Point(357, 4)
        IC_clearbtn.Margin = New Padding(0)
        IC_clearbtn.Name = "IC_clearbtn"
        IC_clearbtn.Size = New Size(100, 35)
        IC_clearbtn.TabIndex = 5
        IC_clearbtn.Text = "Clear"
        IC_clearbtn.TextAlign = ContentAlignment.BottomCenter
        IC_clearbtn.UseCompatibleTextRendering = True
        IC_clearbtn.UseVisualStyleBackColor = False
        ' Memory_Panel
        Memory_Panel.Controls.Add(Memory_Table)
        Memory_Panel.Controls.Add(TableLayoutPanel5)
        Memory_Panel.Location = New Point(1031, 688)
        Memory_Panel.Margin = New Padding(1, 3, 1, 3)
        Memory_Panel.Name = "Memory_Panel"
        Memory_Panel.Size = New Size(712, 338)
        Memory_Panel.TabIndex = 20
        ' Memory_Table
        Memory_Table.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        Memory_Table.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Memory_Table.Dock = DockStyle.Fill
        Memory_Table.FilterAndSortEnabled = True
        Memory_Table.FilterStringChangedInvokeBeforeDatasourceUpdate = True
        Memory_Table.Location = New Point(0, 47)
        Memory_Table.Margin = New Padding(1, 3, 7, 3)
        Memory_Table.MaxFilterButtonImageHeight = 23
        Memory_Table.Name = "Memory_Table"
        Memory_Table.RightToLeft = RightToLeft.No
        Memory_Table.RowHeadersWidth = 62
        Memory_Table.Size = New Size(712, 291)
        Memory_Table.SortStringChangedInvokeBeforeDatasourceUpdate = True
        Memory_Table.TabIndex = 5
        ' TableLayoutPanel5
        TableLayoutPanel5.ColumnCount = 6
        TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 250F))
        TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 7F))
        TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 100F))
        TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 7F))
        TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 100F))
        TableLayoutPanel5.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel5.Controls.Add(txt_memorysearch, 0, 0)
        TableLayoutPanel5.Controls.Add(clear_btn, 4, 0)
        TableLayoutPanel5.Controls.Add(memorySearch_btn, 2, 0)
        TableLayoutPanel5.Dock = DockStyle.Top
        TableLayoutPanel5.Location = New Point(0, 0)
        TableLayoutPanel5.Margin = New Padding(1, 3, 1, 3)
        TableLayoutPanel5.Name = "TableLayoutPanel5"
        TableLayoutPanel5.RowCount = 1
        TableLayoutPanel5.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel5.Size = New Size(712, 47)
        TableLayoutPanel5.TabIndex = 6
        ' txt_memorysearch
        txt_memorysearch.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        txt_memorysearch.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        txt_memorysearch.ForeColor = Color.Gray
        txt_memorysearch.Location = New Point(0, 7)
        txt_memorysearch.Margin = New Padding(0)
        txt_memorysearch.Name = "txt_memorysearch"
        txt_memorysearch.Size = New Size(250, 33)
        txt_memorysearch.TabIndex = 2
        ' clear_btn
        clear_btn.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        clear_btn.BackColor = Color.DarkTurquoise
        clear_btn.FlatAppearance.BorderSize = 0
        clear_btn.FlatStyle = FlatStyle.Flat
        clear_btn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        clear_btn.ForeColor = Color.White
        clear_btn.ImageAlign = ContentAlignment.TopCenter
        clear_btn.Location = New Point(364, 6)
        clear_btn.Margin = New Padding(0)
        clear_btn.Name = "clear_btn"
        clear_btn.Size = New Size(100, 35)
        clear_btn.TabIndex = 4
        clear_btn.Text = "Clear"
        clear_btn.TextAlign = ContentAlignment.BottomCenter
        clear_btn.UseCompatibleTextRendering = True
        clear_btn.UseVisualStyleBackColor = False
        ' memorySearch_btn
        memorySearch_btn.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        memorySearch_btn.BackColor = Color.SteelBlue
        memorySearch_btn.FlatAppearance.BorderSize = 0
        memorySearch_btn.FlatStyle = FlatStyle.Flat
        memorySearch_btn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        memorySearch_btn.ForeColor = Color.White
        memorySearch_btn.ImageAlign = ContentAlignment.TopCenter
        memorySearch_btn.Location = New Point(257, 6)
        memorySearch_btn.Margin = New Padding(0)
        memorySearch_btn.Name = "memorySearch_btn"
        memorySearch_btn.Size = New Size(100, 35)
        memorySearch_btn.TabIndex = 3
        memorySearch_btn.Text = "Search"
        memorySearch_btn.TextAlign = ContentAlignment.BottomCenter
        memorySearch_btn.UseCompatibleTextRendering = True
        memorySearch_btn.UseVisualStyleBackColor = False
        ' TableLayoutPanel1
        TableLayoutPanel1.ColumnCount = 1
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.Controls.Add(mblsolutions_btn, 0, 5)
        TableLayoutPanel1.Controls.Add(UART_Menubtn, 0, 0)
        TableLayoutPanel1.Controls.Add(i2c_btn, 0, 4)
        TableLayoutPanel1.Controls.Add(ICFinder_Menubtn, 0, 1)
        TableLayoutPanel1.Controls.Add(Rffe_btn, 0, 3)
        TableLayoutPanel1.Controls.Add(MemoryFinder_Menubtn, 0, 2)
        TableLayoutPanel1.Controls.Add(hwsolution_btn, 0, 7)
        TableLayoutPanel1.Controls.Add(Schematic_btn, 0, 6)
        TableLayoutPanel1.Controls.Add(Bitmap_btn, 0, 8)
        TableLayoutPanel1.Dock = DockStyle.Left
        TableLayoutPanel1.Location = New Point(0, 135)
        TableLayoutPanel1.Margin = New Padding(1, 3, 1, 3)
        TableLayoutPanel1.MaximumSize = New Size(180, 9999)
        TableLayoutPanel1.MinimumSize = New Size(180, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 10
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel1.Size = New Size(180, 915)
        TableLayoutPanel1.TabIndex = 21
        ' mblsolutions_btn
        mblsolutions_btn.BackColor = Color.Beige
        mblsolutions_btn.Dock = DockStyle.Fill
        mblsolutions_btn.Enabled = False
        mblsolutions_btn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        mblsolutions_btn.Location = New Point(3, 458)
        mblsolutions_btn.Name = "mblsolutions_btn"
        mblsolutions_btn.Size = New Size(174, 85)
        mblsolutions_btn.TabIndex = 8
        mblsolutions_btn.Text = "Mobile Solutions"
        mblsolutions_btn.UseVisualStyleBackColor = False
        ' Schematic_btn
        Schematic_btn.BackColor = Color.Beige
        Schematic_btn.Dock = DockStyle.Fill
        Schematic_btn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        Schematic_btn.Location = New Point(3, 549)
        Schematic_btn.Name = "Schematic_btn"
        Schematic_btn.Size = New Size(174, 85)
        Schematic_btn.TabIndex = 6
        Schematic_btn.Text = "Mobile Schematics"
        Schematic_btn.UseVisualStyleBackColor = False
        ' Bitmap_btn
        Bitmap_btn.BackColor = Color.Beige
        Bitmap_btn.Font = New Font("Sitka Text Semibold", 10F, FontStyle.Bold Or FontStyle.Italic)
        Bitmap_btn.Location = New Point(3, 731)
        Bitmap_btn.Name = "Bitmap_btn"
        Bitmap_btn.Size = New Size(174, 85)
        Bitmap_btn.TabIndex = 7
        Bitmap_btn.Text = "Bitmaps"
        Bitmap_btn.UseVisualStyleBackColor = False
        ' Menu_Panel
        Menu_Panel.Controls.Add(MenuRead)
        Menu_Panel.Dock = DockStyle.Fill
        Menu_Panel.Location = New Point(1, 90)
        Menu_Panel.Margin = New Padding(1, 3, 1, 3)
        Menu_Panel.Name = "Menu_Panel"
        Menu_Panel.Size = New Size(1880, 42)
        Menu_Panel.TabIndex = 22
        ' header_Panel
        header_Panel.BackColor = Color.Black
        header_Panel.ColumnCount = 5
        header_Panel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 30F))
        header_Panel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        header_Panel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 656F))
        header_Panel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        header_Panel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 47F))
        header_Panel.Controls.Add(logoPictureBox, 2, 0)
        header_Panel.Controls.Add(Left_red, 0, 0)
        header_Panel.Controls.Add(Right_Red, 4, 0)
        header_Panel.Controls.Add(TableLayoutPanel3, 3, 0)
        header_Panel.Dock = DockStyle.Fill
        header_Panel.Location = New Point(1, 3)
        header_Panel.Margin = New Padding(1, 3, 1, 3)
        header_Panel.Name = "header_Panel"
        header_Panel.RowCount = 1
        header_Panel.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        header_Panel.Size = New Size(1880, 81)
        header_Panel.TabIndex = 23
        ' Right_Red
        Right_Red.BackColor = Color.Red
        Right_Red.Dock = DockStyle.Right
        Right_Red.Location = New Point(1859, 3)
        Right_Red.Margin = New Padding(1, 3, 1, 3)
        Right_Red.Name = "Right_Red"
        Right_Red.Size = New Size(20, 75)
        Right_Red.TabIndex = 14
        ' TableLayoutPanel3
        TableLayoutPanel3.ColumnCount = 3
        TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 211F))
        TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel3.Controls.Add(validity_lbl, 1, 1)
        TableLayoutPanel3.Controls.Add(Username_lbl, 1, 0)
        TableLayoutPanel3.Dock = DockStyle.Fill
        TableLayoutPanel3.Location = New Point(1260, 3)
        TableLayoutPanel3.Margin = New Padding(1, 3, 1, 3)
        TableLayoutPanel3.Name = "TableLayoutPanel3"
        TableLayoutPanel3.RowCount = 2
        TableLayoutPanel3.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel3.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel3.Size = New Size(571, 75)
        TableLayoutPanel3.TabIndex = 16
        ' MenuHeading_Panel
        MenuHeading_Panel.ColumnCount = 1
        MenuHeading_Panel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        MenuHeading_Panel.Controls.Add(header_Panel, 0, 0)
        MenuHeading_Panel.Controls.Add(Menu_Panel, 0, 1)
        MenuHeading_Panel.Dock = DockStyle.Top
        MenuHeading_Panel.Location = New Point(0, 0)
        MenuHeading_Panel.Margin = New Padding(1, 3, 1, 3)
        MenuHeading_Panel.Name = "MenuHeading_Panel"
        MenuHeading_Panel.RowCount = 2
        MenuHeading_Panel.RowStyles.Add(New RowStyle(SizeType.Absolute, 87F))
        MenuHeading_Panel.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        MenuHeading_Panel.Size = New Size(1882, 135)
        MenuHeading_Panel.TabIndex = 24
        ' dashboard_panel
        dashboard_panel.BackColor = Color.White
        dashboard_panel.Controls.Add(TableLayoutPanel8)
        dashboard_panel.Location = New Point(186, 138)
        dashboard_panel.Name = "dashboard_panel"
        dashboard_panel.Padding = New Padding(25, 20, 25, 20)
        dashboard_panel.Size = New Size(799, 496)
        dashboard_panel.TabIndex = 25
        ' TableLayoutPanel8
        TableLayoutPanel8.ColumnCount = 1
        TableLayoutPanel8.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel8.Controls.Add(dashboard_Pic, 1, 1)
        TableLayoutPanel8.Controls.Add(lblDashboardTitle, 1, 2)
        TableLayoutPanel8.Controls.Add(lblAnnouncement, 1, 3)
        TableLayoutPanel8.Controls.Add(TableLayoutPanel9, 1, 4)
        TableLayoutPanel8.Dock = DockStyle.Fill
        TableLayoutPanel8.Location = New Point(25, 20)
        TableLayoutPanel8.Name = "TableLayoutPanel8"
        TableLayoutPanel8.RowCount = 5
        TableLayoutPanel8.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel8.RowStyles.Add(New RowStyle(SizeType.Percent, 55F))
        TableLayoutPanel8.RowStyles.Add(New RowStyle(SizeType.Absolute, 60F))
        TableLayoutPanel8.RowStyles.Add(New RowStyle(SizeType.Percent, 45F))
        TableLayoutPanel8.RowStyles.Add(New RowStyle(SizeType.Absolute, 80F))
        TableLayoutPanel8.Size = New Size(749, 456)
        TableLayoutPanel8.TabIndex = 4
        ' dashboard_Pic
        dashboard_Pic.Anchor = AnchorStyles.None
        dashboard_Pic.BackColor = Color.White
        dashboard_Pic.BorderStyle = BorderStyle.FixedSingle
        dashboard_Pic.Location = New Point(3, 23)
        dashboard_Pic.Name = "dashboard_Pic"
        dashboard_Pic.Size = New Size(743, 156)
        dashboard_Pic.SizeMode = PictureBoxSizeMode.Zoom
        dashboard_Pic.TabIndex = 0
        dashboard_Pic.TabStop = False
        ' lblDashboardTitle
        lblDashboardTitle.AutoSize = True
        lblDashboardTitle.Dock = DockStyle.Fill
        lblDashboardTitle.Font = New Font("Segoe UI", 20F, FontStyle.Bold)
        lblDashboardTitle.ForeColor = Color.FromArgb(CByte(35), CByte(35), CByte(35))
        lblDashboardTitle.Location = New Point(3, 182)
        lblDashboardTitle.Name = "lblDashboardTitle"
        lblDashboardTitle.Size = New Size(743, 60)
        lblDashboardTitle.TabIndex = 1
        lblDashboardTitle.Text = "Welcome to RM Analyzer"
        lblDashboardTitle.TextAlign = ContentAlignment.MiddleCenter
        lblDashboardTitle.Visible = False
        ' lblAnnouncement
        lblAnnouncement.BackColor = Color.White
        lblAnnouncement.BorderStyle = BorderStyle.None
        lblAnnouncement.Dock = DockStyle.Fill
        lblAnnouncement.Font = New Font("Segoe UI Emoji", 11F)
        lblAnnouncement.ForeColor = Color.DimGray
        lblAnnouncement.Location = New Point(3, 245)
        lblAnnouncement.Name = "lblAnnouncement"
        lblAnnouncement.ReadOnly = True
        lblAnnouncement.ScrollBars = RichTextBoxScrollBars.Vertical
        lblAnnouncement.Size = New Size(743, 127)
        lblAnnouncement.TabIndex = 2
        lblAnnouncement.TabStop = False
        lblAnnouncement.Text = "📢 Latest Updates" & vbLf & "• Latest updates, announcements and new features will appear here."
        lblAnnouncement.Visible = False
        ' TableLayoutPanel9
        TableLayoutPanel9.ColumnCount = 3
        TableLayoutPanel9.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33F))
        TableLayoutPanel9.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33F))
        TableLayoutPanel9.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 34F))
        TableLayoutPanel9.Controls.Add(TableLayoutPanel11, 2, 0)
        TableLayoutPanel9.Controls.Add(lblVersion, 0, 0)
        TableLayoutPanel9.Controls.Add(TableLayoutPanel10, 1, 0)
        TableLayoutPanel9.Dock = DockStyle.Fill
        TableLayoutPanel9.Location = New Point(3, 378)
        TableLayoutPanel9.Name = "TableLayoutPanel9"
        TableLayoutPanel9.RowCount = 1
        TableLayoutPanel9.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel9.Size = New Size(743, 75)
        TableLayoutPanel9.TabIndex = 3
        ' TableLayoutPanel11
        TableLayoutPanel11.ColumnCount = 1
        TableLayoutPanel11.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel11.Controls.Add(LinkLabel1, 0, 1)
        TableLayoutPanel11.Controls.Add(Label2, 0, 0)
        TableLayoutPanel11.Dock = DockStyle.Fill
        TableLayoutPanel11.Location = New Point(493, 3)
        TableLayoutPanel11.Name = "TableLayoutPanel11"
        TableLayoutPanel11.RowCount = 2
        TableLayoutPanel11.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel11.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel11.Size = New Size(247, 69)
        TableLayoutPanel11.TabIndex = 3
        ' LinkLabel1
        LinkLabel1.AutoSize = True
        LinkLabel1.Dock = DockStyle.Fill
        LinkLabel1.Font = New Font("Segoe UI", 12F)
        LinkLabel1.LinkBehavior = LinkBehavior.HoverUnderline
        LinkLabel1.Location = New Point(3, 34)
        LinkLabel1.Name = "LinkLabel1"
        LinkLabel1.Size = New Size(241, 35)
        LinkLabel1.TabIndex = 5
        LinkLabel1.TabStop = True
        LinkLabel1.Text = "www.renriro.in"
        LinkLabel1.TextAlign = ContentAlignment.TopRight
        ' Label2
        Label2.AutoSize = True
        Label2.Dock = DockStyle.Fill
        Label2.Font = New Font("Segoe UI", 12F, FontStyle.Bold)
        Label2.ForeColor = Color.FromArgb(CByte(35), CByte(35), CByte(35))
        Label2.Location = New Point(3, 0)
        Label2.Name = "Label2"
        Label2.Size = New Size(241, 34)
        Label2.TabIndex = 4
        Label2.Text = "Design && Development"
        Label2.TextAlign = ContentAlignment.BottomRight
        ' lblVersion
        lblVersion.AutoSize = True
        lblVersion.Dock = DockStyle.Fill
        lblVersion.Font = New Font("Segoe UI", 10F)
        lblVersion.ForeColor = Color.Gray
        lblVersion.Location = New Point(3, 0)
        lblVersion.Name = "lblVersion"
        lblVersion.Size = New Size(239, 75)
        lblVersion.TabIndex = 0
        lblVersion.Text = "Version 1.0.0.0"
        lblVersion.TextAlign = ContentAlignment.MiddleLeft
        ' TableLayoutPanel10
        TableLayoutPanel10.ColumnCount = 1
        TableLayoutPanel10.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel10.Controls.Add(LinkLabel2, 0, 1)
        TableLayoutPanel10.Controls.Add(Label3, 0, 0)
        TableLayoutPanel10.Dock = DockStyle.Fill
        TableLayoutPanel10.Location = New Point(248, 3)
        TableLayoutPanel10.Name = "TableLayoutPanel10"
        TableLayoutPanel10.RowCount = 2
        TableLayoutPanel10.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel10.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel10.Size = New Size(239, 69)
        TableLayoutPanel10.TabIndex = 2
        ' LinkLabel2
        LinkLabel2.AutoSize = True
        LinkLabel2.Dock = DockStyle.Fill
        LinkLabel2.Font = New Font("Segoe UI", 12F)
        LinkLabel2.LinkBehavior = LinkBehavior.HoverUnderline
        LinkLabel2.Location = New Point(3, 34)
        LinkLabel2.Name = "LinkLabel2"
        LinkLabel2.Size = New Size(233, 35)
        LinkLabel2.TabIndex = 6
        LinkLabel2.TabStop = True
        LinkLabel2.Text = "www.rensalin.com"
        LinkLabel2.TextAlign = ContentAlignment.MiddleCenter
        ' Label3
        Label3.AutoSize = True
        Label3.Dock = DockStyle.Fill
        Label3.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        Label3.ForeColor = Color.FromArgb(CByte(35), CByte(35), CByte(35))
        Label3.Location = New Point(3, 0)
        Label3.Name = "Label3"
        Label3.Size = New Size(233, 34)
        Label3.TabIndex = 5
        Label3.Text = "© 2026 Mitaria Mobiles. All Rights Reserved."
        Label3.TextAlign = ContentAlignment.MiddleCenter
        ' Form1
        AccessibleRole = AccessibleRole.Client
        AllowDrop = True
        AutoScaleDimensions = New SizeF(10F, 25F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.Gainsboro
        ClientSize = New Size(1882, 1050)
        Controls.Add(UART_Panel)
        Controls.Add(dashboard_panel)
        Controls.Add(Memory_Panel)
        Controls.Add(ICFinder_Panel)
        Controls.Add(TableLayoutPanel1)
        Controls.Add(MenuHeading_Panel)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MainMenuStrip = MenuRead
        Margin = New Padding(1, 3, 1, 3)
        MinimumSize = New Size(1401, 734)
        Name = "Form1"
        StartPosition = FormStartPosition.CenterScreen
        WindowState = FormWindowState.Maximized
        MenuRead.ResumeLayout(False)
        MenuRead.PerformLayout()
        CType(logoPictureBox, ComponentModel.ISupportInitialize).EndInit()
        UART_Panel.ResumeLayout(False)
        uart_inside_layout.ResumeLayout(False)
        TableLayoutPanel6.ResumeLayout(False)
        UARTLog_Table.ResumeLayout(False)
        UARTLog_Table.PerformLayout()
        TableLayoutPanel7.ResumeLayout(False)
        CType(AIWebView, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel2.ResumeLayout(False)
        TableLayoutPanel2.PerformLayout()
        TableLayoutPanel12.ResumeLayout(False)
        TableLayoutPanel12.PerformLayout()
        ICFinder_Panel.ResumeLayout(False)
        ic_insidepanel.ResumeLayout(False)
        CType(IC_Table, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel4.ResumeLayout(False)
        TableLayoutPanel4.PerformLayout()
        Memory_Panel.ResumeLayout(False)
        CType(Memory_Table, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel5.ResumeLayout(False)
        TableLayoutPanel5.PerformLayout()
        TableLayoutPanel1.ResumeLayout(False)
        Menu_Panel.ResumeLayout(False)
        header_Panel.ResumeLayout(False)
        TableLayoutPanel3.ResumeLayout(False)
        TableLayoutPanel3.PerformLayout()
        MenuHeading_Panel.ResumeLayout(False)
        dashboard_panel.ResumeLayout(False)
        TableLayoutPanel8.ResumeLayout(False)
        TableLayoutPanel8.PerformLayout()
        CType(dashboard_Pic, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel9.ResumeLayout(False)
        TableLayoutPanel9.PerformLayout()
        TableLayoutPanel11.ResumeLayout(False)
        TableLayoutPanel11.PerformLayout()
        TableLayoutPanel10.ResumeLayout(False)
        TableLayoutPanel10.PerformLayout()
        ResumeLayout(False)
    End Sub

End Class
