''' <summary>
''' Exercises the form through its menus and buttons as a user would. The main test starts a shell
''' script that makes the port path appear, connects to it, writes lines into the script's input and
''' waits for them in the log box. It then saves the log by answering the save dialog, and
''' disconnects. The other tests check the single message shown when no usable port is chosen or the
''' log is empty.
''' </summary>
Public Class UartTests
    <Fact>
    Public Sub ConnectReadsTheDeviceLogThenSaveAndClose()
        Const port = "/dev/ttyUSB47"
        ' The stub takes the port path as its argument, and its open standard input carries the
        ' lines it emits as device output.
        Dim device = Process.Start(New ProcessStartInfo(ProjectFile("stubs/uart-device.sh"), port) With {.UseShellExecute = False, .RedirectStandardInput = True})
        Dim form = OpenForm1("http://127.0.0.1:1/")
        Try
            ' Waits for the stub to create the port path before the test tries to connect to it.
            Assert.True(PumpUntil(Function() File.Exists(port), 10))
            form.MenuPORT.PerformClick()
            form.comport_combobox.SelectedItem = port
            form.ReadToolStripMenuItem.PerformClick()
            Assert.Equal("Connected to " & port & " at 115200", form.MenuStatus.Text)

            device.StandardInput.Write("boot: first line" & vbLf & "kernel: second line" & vbLf)
            device.StandardInput.Flush()
            Assert.True(PumpUntil(Function() form.UART_Textbox.Text.Contains("kernel: second line")))
            ' Waiting for the last line first keeps partial reads from failing this exact check.
            ' Each line arrives ending in Environment.NewLine, where the device sent vbLf.
            Assert.Equal("boot: first line" & Environment.NewLine & "kernel: second line" & Environment.NewLine, form.UART_Textbox.Text)

            Dim saved = Path.Combine(Path.GetTempPath(), "uart test log.txt")
            File.Delete(saved)
            ' The save dialog is modal, so the callback answers it by typing the path into the
            ' file name box and pressing its save button.
            Using AnswerDialogs(Sub(dialog)
                                    Dim fileDialog = Field(dialog, "owner")
                                    DirectCast(Field(fileDialog, "fileNameComboBox", GetType(FileDialog)), ComboBox).Text = saved
                                    DirectCast(Field(fileDialog, "openSaveButton", GetType(FileDialog)), Button).PerformClick()
                                End Sub)
                form.MenuSave.PerformClick()
            End Using
            Assert.Equal(form.UART_Textbox.Text, File.ReadAllText(saved))

            form.MenuStop.PerformClick()
            Assert.False(form.SerialPort1.IsOpen)
            Assert.Equal("Disconnected", form.MenuStatus.Text)
        Finally
            form.Close()
            device.StandardInput.Close()
            device.WaitForExit()
        End Try
    End Sub

    ' No port chosen, or one that cannot be opened: a message, and the program stays usable.
    <Theory>
    <InlineData("", "Please choose a COM port first.")>
    <InlineData("/dev/ttyUSB_absent", "Unable to open /dev/ttyUSB_absent.")>
    Public Sub ConnectWithoutAUsablePortShowsAMessage(port As String, message As String)
        Dim form = OpenForm1("http://127.0.0.1:1/")
        form.UART_Menubtn.PerformClick()
        form.comport_combobox.Text = port
        Dim shown = Messages(AddressOf form.Connect_btn.PerformClick)
        Assert.StartsWith(message, shown.Single())
        Assert.False(form.SerialPort1.IsOpen)
        form.Close()
    End Sub

    <Fact>
    Public Sub SaveAndCopyOfAnEmptyLogSayThereIsNothing()
        Dim form = OpenForm1("http://127.0.0.1:1/")
        form.UART_Menubtn.PerformClick()
        Assert.Equal({"There is no log to save."}, Messages(AddressOf form.MenuSave.PerformClick))
        Assert.Equal({"There is no log to copy."}, Messages(AddressOf form.CopyLog_btn.PerformClick))
        form.Close()
    End Sub
End Class
