<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents dashboard_Pic As PictureBox
    Friend WithEvents lblDashboardTitle As Label
    Friend WithEvents lblAnnouncement As RichTextBox
    Friend WithEvents lblVersion As Label

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MenuPORT As ToolStripMenuItem
    Friend WithEvents comport_combobox As ToolStripComboBox
    Friend WithEvents MenuBaudRate As ToolStripMenuItem
    Friend WithEvents baudrate_combobox As ToolStripComboBox
    Friend WithEvents ReadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuStop As ToolStripMenuItem
    Friend WithEvents MenuSave As ToolStripMenuItem
    Friend WithEvents MenuCopy As ToolStripMenuItem
    Friend WithEvents MenuClear As ToolStripMenuItem
    Friend WithEvents MenuStatus As ToolStripTextBox
    Friend WithEvents MenuRead As MenuStrip
    Friend WithEvents Left_red As Panel
    Friend WithEvents logoPictureBox As PictureBox
    Friend WithEvents Username_lbl As Label
    Friend WithEvents validity_lbl As Label
    Friend WithEvents hwsolution_btn As Button
    Friend WithEvents i2c_btn As Button
    Friend WithEvents Rffe_btn As Button
    Friend WithEvents MemoryFinder_Menubtn As Button
    Friend WithEvents ICFinder_Menubtn As Button
    Friend WithEvents UART_Menubtn As Button
    Friend WithEvents UART_Panel As Panel
    Friend WithEvents ICFinder_Panel As Panel
    Friend WithEvents IC_txtSearch As TextBox
    Friend WithEvents IC_btnSearch As Button
    Friend WithEvents Memory_Panel As Panel
    Friend WithEvents memorySearch_btn As Button
    Friend WithEvents txt_memorysearch As TextBox
    Friend WithEvents clear_btn As Button
    Friend WithEvents Memory_Table As Zuby.ADGV.AdvancedDataGridView
    Friend WithEvents IC_clearbtn As Button
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Menu_Panel As Panel
    Friend WithEvents header_Panel As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents MenuHeading_Panel As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents uart_inside_layout As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents ic_insidepanel As TableLayoutPanel
    Friend WithEvents Right_Red As Panel
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents UARTLog_Table As TableLayoutPanel
    Friend WithEvents UARTLog_Heading_lbl As Label
    Friend WithEvents IC_Table As Zuby.ADGV.AdvancedDataGridView
    Friend WithEvents Schematic_btn As Button
    Friend WithEvents Bitmap_btn As Button
    Friend WithEvents UART_Textbox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents dashboard_panel As Panel
    Friend WithEvents mblsolutions_btn As Button
    Friend WithEvents AIWebView As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label2 As Label
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents Label3 As Label
    Friend WithEvents Connect_btn As Button
    Friend WithEvents CopyLog_btn As Button
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents Btn_Refresh_gpt As Button

    Private AIWeb As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Private Startup As StartupConfig
    Private DashboardIndex As Integer
    Private DashboardImages As List(Of Image)
    Friend WithEvents DashboardTimer As System.Windows.Forms.Timer
    Private _username As String
    Private _Valid As String
    Private _plan1 As String
    Private _plan2 As String
    Private _plan3 As String
    Private _plan4 As String
    Private _plan5 As String
    Private ReadOnly BannerCache As String
    Private serialBuffer As String
    Private bs As BindingSource
End Class
