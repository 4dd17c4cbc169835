' Tests Form1's startup against a LocalServer that serves the startup JSON and PNG images. The
' tests cover optional and mandatory updates, maintenance, an unreachable server and dashboard
' rotation. Serve turns single quotes into double quotes and BASE/ into the server's address, so
' images point back at the same server. AnswerDialogs answers the dialogs while PumpUntil runs the
' message loop until the form reaches the expected state.
Imports System.Drawing
Imports System.Drawing.Imaging

Public Class StartupTests
    Private Shared Sub Serve(server As LocalServer, json As String)
        server.Files("/api/startup.php") = System.Text.Encoding.UTF8.GetBytes(json.Replace("'", """").Replace("BASE/", server.BaseUrl))
    End Sub

    ''' <summary>
    ''' Each image gets its own width, so a test tells which picture is shown by reading Width.
    ''' </summary>
    Private Shared Function Png(width As Integer) As Byte()
        Using image As New Bitmap(width, 10), stream As New MemoryStream()
            image.Save(stream, ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function

    ' The running version is 1.0.0.0. The update is mandatory by update_mode "force" or when the
    ' running version is below minimum_supported; a mandatory update has no Continue.
    <Theory>
    <InlineData("optional", "1.0.0.0", True)>
    <InlineData("force", "1.0.0.0", False)>
    <InlineData("optional", "1.0.1", False)>
    Public Sub StartOffersTheServedUpdate(mode As String, minimum As String, canContinue As Boolean)
        Using server As New LocalServer()
            server.Files("/banner1.png") = Png(30)
            Serve(server, "{'latest_version':'1.0.1','minimum_supported':'" & minimum & "','update_mode':'" & mode & "'," &
                  "'download_url':'BASE/files/setup.exe','update_file':'setup.exe'," &
                  "'announcement':{'title':'News','message':'Faster logs'}," &
                  "'banner':{'enabled':true,'display_seconds':1,'images':[{'id':1,'image':'BASE/banner1.png'}]}}")
            Dim shown As New List(Of String)
            Dim form As Form1 = Nothing
            Dim ticks = 0
            Using AnswerDialogs(
                Sub(dialog)
                    Dim update = TryCast(dialog, UpdateForm)
                    If update Is Nothing Then
                        shown.Add(MessageText(dialog))
                        dialog.Close()
                    ElseIf update.picBanner.Image IsNot Nothing OrElse ticks > 100 Then
                        shown.AddRange({update.lblCurrent.Text, update.lblLatest.Text, update.lblAnnouncement.Text, update.btnContinue.Visible.ToString(), (update.picBanner.Image IsNot Nothing).ToString()})
                        ' Setting DialogResult ends ShowDialog in OfferUpdate, which then returns
                        ' whether Form1 is still alive.
                        update.DialogResult = DialogResult.OK
                    End If
                    ticks += 1
                End Sub)
                form = OpenForm1(server.BaseUrl & "api/startup.php")
                ' Load sets the announcement only after OfferUpdate returns True, so a visible
                ' label means the dialog closed and startup went on.
                Assert.True(PumpUntil(Function() form.lblAnnouncement.Visible))
            End Using
            ' No message box may appear, so exactly the five dialog entries are expected.
            Assert.Equal({"Current Version : 1.0.0.0", "Latest Version : 1.0.1", "Faster logs", canContinue.ToString(), "True"}, shown)
            Assert.False(form.IsDisposed)
            form.Close()
        End Using
    End Sub

    ' Closing a mandatory update without updating ends the program; under Mono, Application.Exit
    ' raises FormClosing on the dialog again, which must not call it once more.
    <Fact>
    Public Sub ClosingAMandatoryUpdateEndsTheProgram()
        Dim form = OpenForm1("http://127.0.0.1:1/")
        ' Waiting for the title lets Load finish before OfferUpdate is invoked by reflection.
        Assert.True(PumpUntil(Function() form.lblDashboardTitle.Visible))
        ' update_mode "force" makes ForceUpdate True, and 1.0.1 is newer than the running version.
        form.GetType().GetField("Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(form, New StartupConfig With {.latest_version = "1.0.1", .update_mode = "force"})
        Dim offerUpdate = form.GetType().GetMethod("OfferUpdate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using AnswerDialogs(Sub(dialog) dialog.Close())
            ' Closing the forced dialog ends the program, so Form1 is disposed and OfferUpdate
            ' returns False.
            Assert.False(CBool(offerUpdate.Invoke(form, Nothing)))
        End Using
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartOffersNoUpdateWhenTheLatestIsNotNewer()
        Using server As New LocalServer()
            ' latest_version equals the running version, so IsUpdateAvailable is False and "force"
            ' is never consulted.
            Serve(server, "{'latest_version':'1.0.0.0','update_mode':'force'}")
            Dim dialogs As New List(Of Form)
            Dim form As Form1 = Nothing
            Using AnswerDialogs(Sub(dialog)
                                    dialogs.Add(dialog)
                                    dialog.Close()
                                End Sub)
                form = OpenForm1(server.BaseUrl & "api/startup.php")
                Assert.True(PumpUntil(Function() form.lblDashboardTitle.Visible))
            End Using
            Assert.Empty(dialogs)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MaintenanceShowsTheMessageAndCloses()
        Using server As New LocalServer()
            ' Maintenance is checked first, so 9.0 offers no update and the message is the only
            ' dialog.
            Serve(server, "{'latest_version':'9.0','maintenance':{'enabled':true,'message':'Back at noon'}}")
            Dim messages As New List(Of String)
            Dim form As Form1 = Nothing
            Using AnswerDialogs(Sub(dialog)
                                    messages.Add(MessageText(dialog))
                                    dialog.Close()
                                End Sub)
                form = OpenForm1(server.BaseUrl & "api/startup.php")
                ' Disposal shows that the Close queued through BeginInvoke ran.
                Assert.True(PumpUntil(Function() form.IsDisposed))
            End Using
            Assert.Equal({"Back at noon"}, messages)
        End Using
    End Sub

    <Fact>
    Public Sub AnUnreachableServerLeavesTheMainWindowOpen()
        Dim server As New LocalServer()
        ' The listener is closed at once, so the request fails, Load sets Startup to Nothing and
        ' the dashboard shows its title.
        server.Dispose()
        Dim form = OpenForm1(server.BaseUrl & "api/startup.php")
        Assert.True(PumpUntil(Function() form.lblDashboardTitle.Visible))
        Assert.False(form.IsDisposed)
        form.Close()
    End Sub

    <Fact>
    Public Sub DashboardShowsTheAnnouncementAndRotatesItsImages()
        Using server As New LocalServer()
            server.Files("/one.png") = Png(10)
            server.Files("/two.png") = Png(20)
            ' With no rotation field, Load starts at index 0 (width 10), and display_seconds 1
            ' gives a 1 × 1000 ms interval.
            Serve(server, "{'latest_version':'1.0','announcement':{'title':'Notice','message':'New IC list'}," &
                  "'dashboard':{'enabled':true,'display_seconds':1,'images':[{'id':1,'image':'BASE/one.png'},{'id':2,'image':'BASE/two.png'}]}}")
            Dim form = OpenForm1(server.BaseUrl & "api/startup.php")
            Assert.True(PumpUntil(Function() form.dashboard_Pic.Image IsNot Nothing))
            Assert.Equal(10, form.dashboard_Pic.Image.Width)
            Assert.Equal("Notice" & vbLf & "New IC list", form.lblAnnouncement.Text)
            Assert.True(form.lblAnnouncement.Visible)
            Assert.False(form.lblDashboardTitle.Visible)
            Assert.Equal(1000, form.DashboardTimer.Interval)
            ' A sequential tick moves to (0 + 1) Mod 2 = 1, showing the 20-wide image.
            Assert.True(PumpUntil(Function() form.dashboard_Pic.Image.Width = 20, 5))
            form.Close()
        End Using
    End Sub

    ' Without a dashboard section the title shows; an image that cannot be fetched is skipped.
    <Theory>
    <InlineData("", False)>
    <InlineData(",'dashboard':{'enabled':true,'images':[{'id':1,'image':'BASE/missing.png'},{'id':2,'image':'BASE/one.png'}]}", True)>
    Public Sub DashboardWithoutImagesShowsTheTitle(dashboard As String, pictureShown As Boolean)
        Using server As New LocalServer()
            server.Files("/one.png") = Png(10)
            ' An empty string leaves the dashboard Nothing. Otherwise missing.png gets a 404, its
            ' download throws and is skipped, leaving one image.
            Serve(server, "{'latest_version':'1.0'" & dashboard & "}")
            Dim form = OpenForm1(server.BaseUrl & "api/startup.php")
            Assert.True(PumpUntil(Function() form.lblDashboardTitle.Visible OrElse form.dashboard_Pic.Image IsNot Nothing))
            Assert.Equal(pictureShown, form.dashboard_Pic.Visible)
            Assert.Equal(Not pictureShown, form.lblDashboardTitle.Visible)
            ' With one image or none the timer never starts, since rotation needs a count above 1.
            Assert.False(form.DashboardTimer.Enabled)
            form.Close()
        End Using
    End Sub
End Class
