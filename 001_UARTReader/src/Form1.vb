Imports System.IO
Imports System.IO.Ports
Imports System.Net.Http

Partial Public Class Form1

    Private Const ChatGptUrl As String = "https://chatgpt.com/"

    Private ReadOnly rnd As New Random()

    Public Sub New()
        InitializeComponent()

        BannerCache = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData),
            "MitariaMobiles",
            "cache",
            "dashboard"
        )

        SerialPort1 = New SerialPort()
        DashboardTimer = New Timer()
        DashboardImages = New List(Of Image)
        bs = New BindingSource()

        ' Mono gives an auto-sized ToolStripTextBox its default width instead of the designed one.
        MenuStatus.AutoSize = False
    End Sub

    ' The window is laid out for the designer's font. Mono scales the controls to its own font
    ' but not the tables' absolute rows and columns, which leaves the menu strip no room; under
    ' Mono the window keeps the sizes it was designed with.
    Protected Overrides ReadOnly Property ScaleChildren As Boolean
        Get
            Return Type.GetType("Mono.Runtime") Is Nothing
        End Get
    End Property

    Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
        If Type.GetType("Mono.Runtime") Is Nothing Then MyBase.ScaleControl(factor, specified)
    End Sub

    Private Async Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & Application.ProductVersion
        ShowPanel(dashboard_panel)
        LoadPorts()
        baudrate_combobox.Items.AddRange({"9600", "19200", "38400", "57600", "115200", "230400", "460800", "921600"})
        baudrate_combobox.SelectedItem = "115200"
        AIWebView.Source = New Uri(ChatGptUrl)

        Try
            Startup = Await UpdateManager.GetConfigurationAsync()
        Catch ex As Exception
            ' An unreachable server, a timeout or malformed JSON: carry on without a configuration.
            Startup = Nothing
        End Try

        If Startup IsNot Nothing Then
            If Startup.maintenance IsNot Nothing AndAlso Startup.maintenance.enabled Then
                MessageBox.Show(Startup.maintenance.message, "Maintenance", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Closed from the message loop: on a fast answer this runs inside Show, and Mono's Show goes on to use
                ' the handle of a maximized form that Close has already disposed (ObjectDisposedException).
                BeginInvoke(New MethodInvoker(AddressOf Close))
                Return
            End If

            If UpdateManager.IsUpdateAvailable(Startup.latest_version) AndAlso Not OfferUpdate() Then
                ' The dialog ended the program (Application.Exit) inside its own modal loop, which
                ' under Mono leaves the main loop waiting with no window.
                Environment.Exit(0)
            End If

            If Startup.announcement IsNot Nothing Then
                lblAnnouncement.Text = Startup.announcement.title & vbLf & Startup.announcement.message
                lblAnnouncement.Visible = True
            End If
        End If

        Await LoadDashboard()
    End Sub

    ''' <summary>
    ''' Shows the update dialog; False when the program is ending (an update started, or a
    ''' mandatory update was closed).
    ''' </summary>
    Private Function OfferUpdate() As Boolean
        Using dialog As New UpdateForm With {
            .CurrentVersion = Application.ProductVersion,
            .LatestVersion = Startup.latest_version,
            .DownloadUrl = Startup.download_url,
            .UpdateFile = Startup.update_file,
            .ForceUpdate = String.Equals(Startup.update_mode, "force", StringComparison.OrdinalIgnoreCase) OrElse
                UpdateManager.IsUpdateAvailable(Startup.minimum_supported)
        }
            If Startup.announcement IsNot Nothing Then
                dialog.AnnouncementTitle = Startup.announcement.title
                dialog.AnnouncementMessage = Startup.announcement.message
            End If

            If Startup.banner IsNot Nothing Then
                dialog.BannerEnabled = Startup.banner.enabled
                dialog.BannerRotation = Startup.banner.rotation
                dialog.BannerDisplaySeconds = Startup.banner.display_seconds
                If Startup.banner.images IsNot Nothing Then
                    dialog.BannerImages = Startup.banner.images.Select(Function(b) b.image).ToList()
                End If
            End If

            dialog.ShowDialog(Me)
            Return Not IsDisposed
        End Using
    End Function

    Private Async Function LoadDashboard() As Task
        Dim dashboard = Startup?.dashboard

        If dashboard IsNot Nothing AndAlso dashboard.enabled AndAlso dashboard.images IsNot Nothing Then
            Directory.CreateDirectory(BannerCache)

            Using http As New HttpClient()
                http.Timeout = TimeSpan.FromSeconds(15)

                For Each item In dashboard.images
                    Try
                        Dim uri As New Uri(item.image, UriKind.Absolute)
                        Dim bytes = Await http.GetByteArrayAsync(uri)
                        Dim localPath = Path.Combine(BannerCache, "dashboard_" & DashboardImages.Count & Path.GetExtension(uri.AbsolutePath))
                        File.WriteAllBytes(localPath, bytes)

                        Using fs As New FileStream(localPath, FileMode.Open, FileAccess.Read, FileShare.Read),
                              source As Image = Image.FromStream(fs)
                            DashboardImages.Add(New Bitmap(source))
                        End Using
                    Catch ex As Exception
                        ' An image that cannot be fetched or read is skipped.
                    End Try
                Next
            End Using
        End If

        If IsDisposed Then Return

        If DashboardImages.Count = 0 Then
            dashboard_Pic.Visible = False
            lblDashboardTitle.Visible = True
            Return
        End If

        lblDashboardTitle.Visible = False
        dashboard_Pic.Visible = True
        DashboardIndex = If(IsRandomRotation(dashboard.rotation), rnd.Next(DashboardImages.Count), 0)
        dashboard_Pic.Image = DashboardImages(DashboardIndex)

        If DashboardImages.Count > 1 Then
            DashboardTimer.Interval = Math.Max(1, dashboard.display_seconds) * 1000
            DashboardTimer.Start()
        End If
    End Function

    Private Shared Function IsRandomRotation(rotation As String) As Boolean
        Return String.Equals(rotation, "random", StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub DashboardTimer_Tick(sender As Object, e As EventArgs) Handles DashboardTimer.Tick
        If IsRandomRotation(Startup.dashboard.rotation) Then
            Dim nextIndex = rnd.Next(DashboardImages.Count - 1)
            DashboardIndex = If(nextIndex >= DashboardIndex, nextIndex + 1, nextIndex)
        Else
            DashboardIndex = (DashboardIndex + 1) Mod DashboardImages.Count
        End If

        dashboard_Pic.Image = DashboardImages(DashboardIndex)
    End Sub

    Private Sub LinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked, LinkLabel2.LinkClicked
        Dim address = "http://" & CType(sender, LinkLabel).Text
        Try
            Process.Start(address)
        Catch ex As Exception
            MessageBox.Show("Unable to open " & address & "." & Environment.NewLine & ex.Message, "RM Analyzer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' The content area right of the left menu and below the header shows one panel at a time.
    Private Sub ShowPanel(panel As Panel)
        For Each p In {dashboard_panel, UART_Panel, ICFinder_Panel, Memory_Panel}
            p.Dock = DockStyle.Fill
            p.Visible = p Is panel
        Next
    End Sub

    Private Sub UART_Menubtn_Click(sender As Object, e As EventArgs) Handles UART_Menubtn.Click
        ShowPanel(UART_Panel)
    End Sub

    Private Sub ICFinder_Menubtn_Click(sender As Object, e As EventArgs) Handles ICFinder_Menubtn.Click
        ShowPanel(ICFinder_Panel)
        LoadDatabase(IC_Table, "IC_Database.csv")
    End Sub

    Private Sub MemoryFinder_Menubtn_Click(sender As Object, e As EventArgs) Handles MemoryFinder_Menubtn.Click
        ShowPanel(Memory_Panel)
        LoadDatabase(Memory_Table, "Memory_Database.csv")
    End Sub

    ' These modules have no screen in this version.
    Private Sub ModuleButton_Click(sender As Object, e As EventArgs) Handles Rffe_btn.Click, i2c_btn.Click, Schematic_btn.Click, hwsolution_btn.Click, Bitmap_btn.Click
        MessageBox.Show(CType(sender, Button).Text & " is not available in this version.", "RM Analyzer", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Btn_Refresh_gpt_Click(sender As Object, e As EventArgs) Handles Btn_Refresh_gpt.Click
        AIWebView.Reload()
    End Sub

    ' The databases are CSV files with a header row, in the Data folder beside the program.
    Private Sub LoadDatabase(grid As DataGridView, fileName As String)
        Dim table As New DataTable()

        Try
            Using parser As New FileIO.TextFieldParser(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", fileName))
                parser.SetDelimiters(",")

                For Each column In parser.ReadFields()
                    table.Columns.Add(column)
                Next

                While Not parser.EndOfData
                    table.Rows.Add(parser.ReadFields())
                End While
            End Using
        Catch ex As Exception
            table = New DataTable()
            MessageBox.Show("Unable to read the database " & fileName & "." & Environment.NewLine & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' The grid shows the data file; rows are not added by hand (and Mono's grid fails to size
        ' its columns around the empty new row).
        grid.AllowUserToAddRows = False
        bs.DataSource = table
        grid.DataSource = bs
    End Sub

    ' Shows the rows in which any column contains the text, ignoring case; no text shows all.
    Private Sub SearchDatabase(text As String)
        Dim table = CType(bs.DataSource, DataTable)

        If String.IsNullOrEmpty(text) OrElse table.Columns.Count = 0 Then
            bs.RemoveFilter()
            Return
        End If

        ' In a LIKE pattern * % [ ] are wildcards and ' ends the string: bracket or double them.
        Dim pattern As New Text.StringBuilder()
        For Each c In text
            Select Case c
                Case "*"c, "%"c, "["c, "]"c
                    pattern.Append("["c).Append(c).Append("]"c)
                Case "'"c
                    pattern.Append("''")
                Case Else
                    pattern.Append(c)
            End Select
        Next

        bs.Filter = String.Join(" OR ", table.Columns.Cast(Of DataColumn)().Select(Function(column) "[" & column.ColumnName & "] LIKE '%" & pattern.ToString() & "%'"))
    End Sub

    Private Sub IC_btnSearch_Click(sender As Object, e As EventArgs) Handles IC_btnSearch.Click
        SearchDatabase(IC_txtSearch.Text)
    End Sub

    Private Sub IC_clearbtn_Click(sender As Object, e As EventArgs) Handles IC_clearbtn.Click
        IC_txtSearch.Clear()
        SearchDatabase("")
    End Sub

    Private Sub memorySearch_btn_Click(sender As Object, e As EventArgs) Handles memorySearch_btn.Click
        SearchDatabase(txt_memorysearch.Text)
    End Sub

    Private Sub clear_btn_Click(sender As Object, e As EventArgs) Handles clear_btn.Click
        txt_memorysearch.Clear()
        SearchDatabase("")
    End Sub

    Private Sub LoadPorts()
        comport_combobox.Items.Clear()
        comport_combobox.Items.AddRange(SerialPort.GetPortNames())
    End Sub

    Private Sub MenuPORT_Click(sender As Object, e As EventArgs) Handles MenuPORT.Click
        LoadPorts()
    End Sub

    Private Async Sub Connect_Click(sender As Object, e As EventArgs) Handles ReadToolStripMenuItem.Click, Connect_btn.Click
        Dim port = comport_combobox.Text

        If String.IsNullOrEmpty(port) Then
            MessageBox.Show("Please choose a COM port first.", "UART", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        Try
            If SerialPort1.IsOpen Then SerialPort1.Close()
            SerialPort1.PortName = port
            SerialPort1.BaudRate = CInt(baudrate_combobox.Text)
            SerialPort1.Open()
        Catch ex As Exception
            MessageBox.Show("Unable to open " & port & "." & Environment.NewLine & ex.Message, "UART", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MenuStatus.Text = "Not connected"
            Return
        End Try

        MenuStatus.Text = "Connected to " & port & " at " & SerialPort1.BaudRate
        Await ReadSerial(SerialPort1.BaseStream)
    End Sub

    ' Mono never raises DataReceived, so the port is read in a loop; each chunk is appended on
    ' the UI thread as it arrives.
    Private Async Function ReadSerial(stream As Stream) As Task
        Dim buffer(4095) As Byte

        Try
            Do
                Dim count = Await stream.ReadAsync(buffer, 0, buffer.Length)
                If count = 0 Then Exit Do

                serialBuffer = SerialPort1.Encoding.GetString(buffer, 0, count).Replace(vbCr, "").Replace(vbLf, Environment.NewLine)
                UART_Textbox.AppendText(serialBuffer)
            Loop
        Catch ex As Exception
            ' Closing the port ends the pending read.
        End Try
    End Function

    Private Sub MenuStop_Click(sender As Object, e As EventArgs) Handles MenuStop.Click
        If SerialPort1.IsOpen Then SerialPort1.Close()
        MenuStatus.Text = "Disconnected"
    End Sub

    Private Sub MenuSave_Click(sender As Object, e As EventArgs) Handles MenuSave.Click
        If UART_Textbox.TextLength = 0 Then
            MessageBox.Show("There is no log to save.", "UART", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Using dialog As New SaveFileDialog With {.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*", .FileName = "UART_Log.txt"}
            If dialog.ShowDialog(Me) = DialogResult.OK Then
                File.WriteAllText(dialog.FileName, UART_Textbox.Text)
                MenuStatus.Text = "Saved " & Path.GetFileName(dialog.FileName)
            End If
        End Using
    End Sub

    Private Sub CopyLog_Click(sender As Object, e As EventArgs) Handles MenuCopy.Click, CopyLog_btn.Click
        If UART_Textbox.TextLength = 0 Then
            MessageBox.Show("There is no log to copy.", "UART", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Clipboard.SetText(UART_Textbox.Text)
        MenuStatus.Text = "Log copied"
    End Sub

    Private Sub MenuClear_Click(sender As Object, e As EventArgs) Handles MenuClear.Click
        UART_Textbox.Clear()
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        DashboardTimer.Stop()
        If SerialPort1.IsOpen Then SerialPort1.Close()
    End Sub
End Class
