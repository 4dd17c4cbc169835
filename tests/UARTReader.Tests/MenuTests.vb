' Drives Form1's left menu, its module buttons, the assistant view and a dashboard link, with the
' startup request aimed at port 1 of the loopback address. The tests check which panel is visible,
' the bounds it takes and which messages appear.
Imports System.Drawing

Public Class MenuTests
    <Fact>
    Public Sub EachMenuButtonShowsItsPanelFillingTheContentArea()
        Dim form = OpenForm1("http://127.0.0.1:1/")
        Dim panels = {form.dashboard_panel, form.UART_Panel, form.ICFinder_Panel, form.Memory_Panel}
        ' The content area runs from the left menu table's right edge and the header's bottom to
        ' the client area's far corner; ShowPanel docks each panel to fill it.
        Dim content = Rectangle.FromLTRB(form.TableLayoutPanel1.Right, form.MenuHeading_Panel.Bottom, form.ClientSize.Width, form.ClientSize.Height)
        ' The first entry is Nothing because Load already shows the dashboard; the
        ' null-conditional call skips clicking for it.
        Dim buttons = {Nothing, form.UART_Menubtn, form.ICFinder_Menubtn, form.MemoryFinder_Menubtn}

        For i = 0 To panels.Length - 1
            buttons(i)?.PerformClick()
            ' DoEvents lets layout run before the bounds are compared.
            Application.DoEvents()
            Assert.Equal({panels(i)}, panels.Where(Function(p) p.Visible))
            Assert.Equal(content, panels(i).Bounds)
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub AModuleButtonSaysItIsNotAvailableAndChangesNoPanel()
        Dim form = OpenForm1("http://127.0.0.1:1/")
        Dim shown = Messages(Sub()
                                 For Each button In {form.Rffe_btn, form.i2c_btn, form.Schematic_btn, form.hwsolution_btn, form.Bitmap_btn}
                                     button.PerformClick()
                                 Next
                             End Sub)
        ' Each message box is answered before its click returns, so the texts arrive in click
        ' order.
        Assert.Equal({"RFFE Tester", "I2C Reader", "Mobile Schematics", "Hardware Solutions", "Bitmaps"}.Select(Function(name) name & " is not available in this version."), shown)
        Assert.True(form.dashboard_panel.Visible)
        Assert.False(form.mblsolutions_btn.Enabled)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheAssistantViewOpensChatGptAndRefreshReloadsIt()
        Dim form = OpenForm1("http://127.0.0.1:1/")
        form.UART_Menubtn.PerformClick()
        Assert.Equal(New Uri("https://chatgpt.com/"), form.AIWebView.Source)
        form.Btn_Refresh_gpt.PerformClick()
        Assert.Contains("reloaded", form.AIWebView.Text)
        form.Close()
    End Sub

    ' Mono cannot hand an address to a browser: the window stays open and says which address failed.
    <Fact>
    Public Sub ADashboardLinkThatCannotBeOpenedSaysSo()
        Dim form = OpenForm1("http://127.0.0.1:1/")
        ' OnLinkClicked is protected, so reflection raises LinkClicked as a real click would,
        ' reaching LinkLabel_LinkClicked.
        Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim shown = Messages(Sub() onLinkClicked.Invoke(form.LinkLabel1, {New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0))}))
        Assert.StartsWith("Unable to open http://www.renriro.in.", Assert.Single(shown))
        Assert.False(form.IsDisposed)
        form.Close()
    End Sub
End Class
