''' <summary>
''' Runs RMA_Updater under mono with a shell script standing in for the installer, then checks the
''' switches the installer was started with.
''' </summary>
Public Class UpdaterTests
    ' RMA_Updater gets the installer, the program's folder and both versions, waits for
    ' RM_Analyzer (not running here), starts the installer silently and closes.
    <Fact>
    Public Sub UpdaterStartsTheInstallerSilently()
        Dim folder = Path.Combine(Path.GetTempPath(), "rma updater test")
        Directory.CreateDirectory(folder)
        Dim installer = Path.Combine(folder, "setup installer.sh")
        Dim record = Path.Combine(folder, "arguments.txt")
        File.Delete(record)
        ' The script writes each argument followed by a bar, so the record shows the switches in
        ' order.
        File.WriteAllText(installer, "#!/bin/sh" & vbLf & "printf '%s|' ""$@"" > '" & record & "'" & vbLf)
        Process.Start("chmod", "+x """ & installer & """").WaitForExit()

        Dim arguments = {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RMA_Updater.exe"), installer, folder, "1.0.0.0", "1.0.1"}
        ' Every argument is quoted because the folder and installer paths contain spaces.
        Dim updater = Process.Start(New ProcessStartInfo("mono", String.Join(" ", arguments.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False})

        Assert.True(updater.WaitForExit(30000))
        Assert.True(PumpUntil(Function() File.Exists(record), 10))
        Assert.Equal("/VERYSILENT|/SUPPRESSMSGBOXES|/NORESTART|", File.ReadAllText(record))
    End Sub
End Class
