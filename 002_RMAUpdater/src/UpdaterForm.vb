' Shows the update progress while handing off to an installer. On load it reads the installer
' path, install folder, current version and new version from the command line, then shows both
' versions. It polls until no RM_Analyzer process remains, launches the installer elevated and
' silent, and closes itself. Any exception shows a message box and closes the form.
Imports System.IO

Public Class UpdaterForm

    Private _installerFile As String
    Private _installFolder As String
    Private _currentVersion As String
    Private _newVersion As String

    Private Sub SetStatus(ByVal text As String)
        lblStatus.Text = text
        lblStatus.Refresh()
    End Sub

    ''' <summary>
    ''' Clamps to 0..100, so 130 shows as 100 and the label reads "100%".
    ''' </summary>
    Private Sub SetProgress(ByVal value As Integer)
        If value < 0 Then value = 0
        If value > 100 Then value = 100
        ProgressBar1.Value = value
        lblPercent.Text = value & "%"
        ProgressBar1.Refresh()
        lblPercent.Refresh()
    End Sub

    Private Async Sub UpdaterForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Dim args = Environment.GetCommandLineArgs

            ' args(0) is the executable path, so four values need a Length of at least 5.
            If args.Length < 5 Then
                MessageBox.Show("Invalid updater arguments.", "RMA Updater", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            _installerFile = args(1)
            _installFolder = args(2)
            _currentVersion = args(3)
            _newVersion = args(4)

            lblCurrentVersion.Text = "Current Version : " & _currentVersion
            lblNewVersion.Text = "New Version : " & _newVersion

            ' The load handler returns at this Await, so the form is shown while the update runs.
            Await RunUpdate()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Updater", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try

    End Sub

    Private Async Function RunUpdate() As Task

        Try

            SetStatus("Waiting for RM Analyzer to close...")
            SetProgress(20)

            Await WaitForRMA()

            SetStatus("Starting installer...")
            SetProgress(80)

            ' UseShellExecute must be True for the "runas" verb to request elevation.
            Dim psi As New ProcessStartInfo() With {
                .FileName = _installerFile,
                .WorkingDirectory = Path.GetDirectoryName(_installerFile),
                .UseShellExecute = True,
                .Verb = "runas",
                .Arguments = "/VERYSILENT /SUPPRESSMSGBOXES /NORESTART"
            }

            ' The installer is not awaited, so the form closes 500 ms later whatever the installer
            ' does.
            Process.Start(psi)

            SetProgress(100)

            Await Task.Delay(500)

            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Update Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()

        End Try

    End Function

    Private Async Function WaitForRMA() As Task

        ' Checks every 500 ms and has no timeout.
        While Process.GetProcessesByName("RM_Analyzer").Length > 0
            Await Task.Delay(500)
        End While

    End Function

End Class
