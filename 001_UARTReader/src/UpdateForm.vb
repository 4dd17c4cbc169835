' Shows a dialog that reports a newer version, can display a rotating strip of announcement
' banners, and can hand off to an external updater. On Load, the URLs in BannerImages are
' downloaded into a local cache folder, and the list is replaced with the cached file paths.
' ShowCurrentBanner and LoadBanner then display the entry at BannerIndex, and a timer advances
' that index either in sequence or at random. Banners that fail are dropped from the list as they
' are met, and the banner area is hidden once none remain. The update button downloads the
' package, starts the updater elevated and exits the application.
Imports System.IO
Imports System.Net.Http

Public Class UpdateForm

    Public Property CurrentVersion As String
    Public Property LatestVersion As String

    Public Property DownloadUrl As String
    Public Property UpdateFile As String

    Public Property ForceUpdate As Boolean

    Public Property AnnouncementTitle As String
    Public Property AnnouncementMessage As String

    Public Property BannerEnabled As Boolean
    Public Property BannerRotation As String
    Public Property BannerDisplaySeconds As Integer

    ''' <summary>
    ''' Holds URLs until DownloadBanners runs and local file paths afterwards; it must be filled
    ''' before the form loads, because Load reads it first.
    ''' </summary>
    Public Property BannerImages As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Index into BannerImages of the banner on screen; ShowCurrentBanner resets any out-of-range
    ''' value to 0.
    ''' </summary>
    Private BannerIndex As Integer = 0

    Private ReadOnly BannerTimer As New Timer()

    Private ReadOnly rnd As New Random()

    ''' <summary>
    ''' Per-user cache folder; files are named by their position in the URL list, so each run
    ''' overwrites the previous run's files.
    ''' </summary>
    Private ReadOnly BannerCache As String =
        Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData),
            "MitariaMobiles",
            "cache",
            "banners"
        )

    ''' <summary>
    ''' Limits each form instance to one banner warning box, however many failures occur.
    ''' </summary>
    Private BannerWarningShown As Boolean = False

    ''' <summary>
    ''' Returns False without touching the picture box when the list is missing or empty; an index
    ''' of 3 with 3 entries shows entry 0.
    ''' </summary>
    Private Function ShowCurrentBanner() As Boolean
        If BannerImages Is Nothing Then Return False
        If BannerImages.Count = 0 Then Return False

        If BannerIndex < 0 Then
            BannerIndex = 0
        End If

        If BannerIndex >= BannerImages.Count Then
            BannerIndex = 0
        End If

        Return LoadBanner(BannerImages(BannerIndex))
    End Function

    ''' <summary>
    ''' Returns True only when the file was decoded and placed in picBanner; any failure returns
    ''' False and leaves the current image showing.
    ''' </summary>
    Private Function LoadBanner(filePath As String) As Boolean
        Dim img As Image = Nothing

        Try
            If String.IsNullOrWhiteSpace(filePath) Then
                Return False
            End If

            If Not File.Exists(filePath) Then
                Return False
            End If

            Using fs As New FileStream(
                filePath,
                FileMode.Open,
                FileAccess.Read,
                FileShare.Read
            )
                ' Copying into a new Bitmap lets both the stream and the decoded source close at
                ' once, so the displayed image does not depend on the file.
                Using source As Image = Image.FromStream(fs)
                    img = New Bitmap(source)
                End Using
            End Using

            ' The old image is detached before it is disposed, so the picture box never holds a
            ' disposed image.
            If picBanner.Image IsNot Nothing Then
                Dim oldImage = picBanner.Image
                picBanner.Image = Nothing
                oldImage.Dispose()
            End If

            picBanner.Image = img
            picBanner.Visible = True

            Return True

        Catch ex As Exception
            ' img is set here only when the failure came after decoding, such as while swapping
            ' the displayed image.
            If img IsNot Nothing Then
                Try
                    img.Dispose()
                Catch
                End Try
            End If

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Attached only when more than one banner is available at load.
    ''' </summary>
    Private Sub BannerTimer_Tick(sender As Object, e As EventArgs)
        Try
            If BannerImages Is Nothing OrElse BannerImages.Count = 0 Then
                BannerTimer.Stop()
                HideBanner()
                Return
            End If

            ' The comparison ignores case; any other value, including Nothing, rotates in
            ' sequence.
            If String.Equals(BannerRotation, "random", StringComparison.OrdinalIgnoreCase) Then
                If BannerImages.Count > 1 Then
                    Dim nextIndex As Integer = rnd.Next(BannerImages.Count)

                    ' Draws again until the index differs, so a banner never repeats twice in a
                    ' row; Count > 1 guarantees that another index exists.
                    While nextIndex = BannerIndex
                        nextIndex = rnd.Next(BannerImages.Count)
                    End While

                    BannerIndex = nextIndex
                End If
            Else
                ' With 3 banners the index runs 0, 1, 2, 0.
                BannerIndex += 1

                If BannerIndex >= BannerImages.Count Then
                    BannerIndex = 0
                End If
            End If

            ' A failing entry is removed, so the index now points at the entry that followed it,
            ' or wraps to 0, and one more attempt is made; if that attempt also fails, its entry
            ' stays until a later tick.
            If Not ShowCurrentBanner() Then
                If BannerImages.Count > 0 Then
                    If BannerIndex >= 0 AndAlso BannerIndex < BannerImages.Count Then
                        BannerImages.RemoveAt(BannerIndex)
                    End If
                End If

                If BannerImages.Count = 0 Then
                    BannerTimer.Stop()
                    HideBanner()
                    Return
                End If

                If BannerIndex >= BannerImages.Count Then
                    BannerIndex = 0
                End If

                ShowCurrentBanner()
            End If

        Catch ex As Exception
            ' Any unexpected error stops rotation for the life of the form and hides the banner.
            BannerTimer.Stop()
            HideBanner()
        End Try
    End Sub

    ''' <summary>
    ''' Each step is guarded on its own, so one failure does not skip the others; hiding also
    ''' disposes the shown image.
    ''' </summary>
    Private Sub HideBanner()
        Try
            BannerTimer.Stop()
        Catch
        End Try

        Try
            If picBanner.Image IsNot Nothing Then
                Dim oldImage = picBanner.Image
                picBanner.Image = Nothing
                oldImage.Dispose()
            End If
        Catch
        End Try

        Try
            picBanner.Visible = False
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A failure to show the box is ignored.
    ''' </summary>
    Private Sub ShowBannerWarning(message As String)
        If BannerWarningShown Then Return

        BannerWarningShown = True

        Try
            MessageBox.Show(
                message,
                "Banner Loading Warning",
                MessageBoxButtons.OK,
                MessageBoxIcon.Warning
            )
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CenterBanner()
        Try
            ' Integer division centres the banner: a client width of 1200 with a banner 1080 wide
            ' gives Left 60.
            picBanner.Left = (Me.ClientSize.Width - picBanner.Width) \ 2
            picBanner.Top = 20
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Setting OK before closing lets FormClosing skip the forced exit.
    ''' </summary>
    Private Sub btnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The button is restored to "Update Now" when the updater is missing or any step throws, so
    ''' the user can retry.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Try
            btnUpdate.Enabled = False
            btnUpdate.Text = "Downloading..."

            ' DownloadFile is not awaited, so the handler only continues after it returns.
            Dim path As String = DownloadManager.GetUpdateFile(UpdateFile)

            DownloadManager.DownloadFile(DownloadUrl, path)

            Dim updater As String = IO.Path.Combine(Application.StartupPath, "updater", "RMA_Updater.exe")

            If Not IO.File.Exists(updater) Then
                MessageBox.Show("Updater not found." & Environment.NewLine & updater,
                    "Update Error",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Error)

                btnUpdate.Enabled = True
                btnUpdate.Text = "Update Now"
                Return
            End If

            ' With UseShellExecute, the "runas" verb asks Windows to run the updater elevated.
            Dim psi As New ProcessStartInfo With {
                .FileName = updater,
                .UseShellExecute = True,
                .Verb = "runas"
            }

            ' Passes, in order, the package path, the install folder, the running version and the
            ' target version, each wrapped in quotes so that C:\My App stays one argument.
            psi.Arguments = String.Join(" ", {path, Application.StartupPath, Application.ProductVersion, LatestVersion}.Select(Function(a) """" & a & """"))

            Process.Start(psi)

            ' Exits right after starting the updater, without waiting for it.
            Application.Exit()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Download Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            btnUpdate.Enabled = True
            btnUpdate.Text = "Update Now"
        End Try
    End Sub

    ''' <summary>
    ''' With ForceUpdate, any close that did not come through Continue ends the application, so the
    ''' window cannot be closed to skip a mandatory update.
    ''' </summary>
    Private Sub UpdateForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Application.Exit raises FormClosing (ApplicationExitCall); calling it again from there re-enters under Mono.
        If ForceUpdate AndAlso Me.DialogResult <> DialogResult.OK AndAlso e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
        End If
    End Sub

    ' The dialog and its banner size are laid out for the designer's font; under Mono, which
    ' would scale the controls to its own font, the dialog keeps the sizes it was designed with.
    Protected Overrides ReadOnly Property ScaleChildren As Boolean
        Get
            Return Type.GetType("Mono.Runtime") Is Nothing
        End Get
    End Property

    ''' <summary>
    ''' Applies the same Mono check as ScaleChildren to the form's own bounds.
    ''' </summary>
    Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
        If Type.GetType("Mono.Runtime") Is Nothing Then MyBase.ScaleControl(factor, specified)
    End Sub

    ''' <summary>
    ''' Keeps the banner centred at every size.
    ''' </summary>
    Private Sub UpdateForm_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        CenterBanner()
    End Sub

    ''' <summary>
    ''' After the Await the form may already be closed, which is why IsDisposed is checked before
    ''' touching controls.
    ''' </summary>
    Private Async Sub UpdateForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblCurrent.Text = "Current Version : " & CurrentVersion
        lblLatest.Text = "Latest Version : " & LatestVersion

        lblAnnouncement.Text = AnnouncementMessage

        If ForceUpdate Then
            lblStatus.ForeColor = Color.Red
            lblStatus.Text = "Mandatory update required."
            btnContinue.Visible = False
        Else
            lblStatus.ForeColor = Color.DarkOrange
            lblStatus.Text = "New version available."
            btnContinue.Visible = True
        End If

        ' Stopped first, so a rotation left from an earlier load cannot fire during the download.
        BannerTimer.Stop()

        If Not BannerEnabled OrElse BannerImages Is Nothing OrElse BannerImages.Count = 0 Then
            HideBanner()
            Return
        End If

        Try
            Await DownloadBanners()

            If IsDisposed OrElse BannerImages Is Nothing OrElse BannerImages.Count = 0 Then
                HideBanner()
                Return
            End If

            picBanner.Visible = True
            ' Fixed 1080×350 area; Zoom fits each image inside it while keeping its aspect ratio.
            picBanner.Size = New Size(1080, 350)
            picBanner.SizeMode = PictureBoxSizeMode.Zoom

            CenterBanner()

            ' Random mode starts on a random banner, other modes on the first.
            If String.Equals(BannerRotation, "random", StringComparison.OrdinalIgnoreCase) Then
                BannerIndex = rnd.Next(BannerImages.Count)
            Else
                BannerIndex = 0
            End If

            ' Falls back to index 0 once and hides the banner if that also fails; unlike the tick
            ' handler, it removes no entry.
            If Not ShowCurrentBanner() Then
                If BannerImages.Count > 0 Then
                    BannerIndex = 0

                    If Not ShowCurrentBanner() Then
                        HideBanner()
                        Return
                    End If
                Else
                    HideBanner()
                    Return
                End If
            End If

            If BannerImages.Count > 1 Then
                ' Removing before adding keeps one handler attached even if Load runs again, so
                ' each tick advances only once.
                RemoveHandler BannerTimer.Tick, AddressOf BannerTimer_Tick
                AddHandler BannerTimer.Tick, AddressOf BannerTimer_Tick

                ' Interval in milliseconds with a floor of one second: 0 or a negative value gives
                ' 1000, and 5 gives 5000.
                BannerTimer.Interval = Math.Max(1, BannerDisplaySeconds) * 1000
                BannerTimer.Start()
            Else
                BannerTimer.Stop()
            End If

        Catch ex As Exception
            BannerTimer.Stop()
            HideBanner()

            ShowBannerWarning(
                "Unable to load the dashboard banners." & Environment.NewLine &
                Environment.NewLine &
                "The banners will be skipped." & Environment.NewLine &
                "The application will continue normally."
            )
        End Try
    End Sub

    ''' <summary>
    ''' Keeps only URLs that download, save and decode as images, and replaces BannerImages with
    ''' their cached paths in the original order; each failure is skipped silently.
    ''' </summary>
    Private Async Function DownloadBanners() As Task
        Dim downloadedBanners As New List(Of String)

        Try
            If Not Directory.Exists(BannerCache) Then
                Directory.CreateDirectory(BannerCache)
            End If
        Catch ex As Exception
            ShowBannerWarning(
                "Unable to access the banner cache folder." & Environment.NewLine &
                Environment.NewLine &
                "The banners will be skipped." & Environment.NewLine &
                "The application will continue normally."
            )

            ' The emptied list makes Load hide the banner.
            BannerImages.Clear()
            Exit Function
        End Try

        Using http As New HttpClient()
            ' Each request gets 15 seconds.
            http.Timeout = TimeSpan.FromSeconds(15)

            For i As Integer = 0 To BannerImages.Count - 1
                Dim imageUrl As String = BannerImages(i)

                Try
                    ' Relative or malformed URLs throw here and are skipped, as are download,
                    ' write and decode errors.
                    Dim uri As New Uri(imageUrl, UriKind.Absolute)

                    Dim bytes As Byte() = Await http.GetByteArrayAsync(uri)

                    If bytes Is Nothing OrElse bytes.Length = 0 Then
                        Throw New Exception("Empty banner file.")
                    End If

                    Dim extension As String = ".jpg"

                    Try
                        ' Reads the extension from the URL path without its query, so …/b.png?x=1
                        ' gives ".png"; a path with no extension falls back to ".jpg".
                        extension = Path.GetExtension(uri.AbsolutePath)

                        If String.IsNullOrWhiteSpace(extension) Then
                            extension = ".jpg"
                        End If
                    Catch ex As Exception
                        extension = ".jpg"
                    End Try

                    Dim localPath As String = Path.Combine(
                        BannerCache,
                        "banner_" & i.ToString() & extension
                    )

                    File.WriteAllBytes(localPath, bytes)

                    ' Opening and disposing the file checks that the bytes decode as an image; a
                    ' non-image throws before the path is kept.
                    Using img As Image = Image.FromFile(localPath)
                    End Using

                    downloadedBanners.Add(localPath)

                Catch ex As Exception
                End Try
            Next
        End Using

        ' Cleared only after the loop, because the loop reads its URLs from this same list.
        BannerImages.Clear()

        For Each path As String In downloadedBanners
            BannerImages.Add(path)
        Next

        ' Only warns; Load sees the empty list and hides the banner.
        If downloadedBanners.Count = 0 Then
            ShowBannerWarning(
                "None of the dashboard banners could be loaded." & Environment.NewLine &
                Environment.NewLine &
                "The banner area will be hidden." & Environment.NewLine &
                "The application will continue normally."
            )
        End If
    End Function
End Class
