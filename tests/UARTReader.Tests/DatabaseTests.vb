''' <summary>
''' Checks the IC and memory database screens through Form1's own buttons. OpenDatabase opens the
''' window, clicks the menu button for either database and returns its search box, buttons and grid.
''' Each test reads the grid's first column to check searching, clearing and a missing data file.
''' </summary>
Public Class DatabaseTests
    Private Shared Function OpenDatabase(database As String) As (Form As Form1, Box As TextBox, Search As Button, Clear As Button, Grid As DataGridView)
        Dim form = OpenForm1("http://127.0.0.1:1/")
        If database = "IC" Then
            form.ICFinder_Menubtn.PerformClick()
            Return (form, form.IC_txtSearch, form.IC_btnSearch, form.IC_clearbtn, form.IC_Table)
        End If
        ' Any name other than "IC" opens the memory database.
        form.MemoryFinder_Menubtn.PerformClick()
        Return (form, form.txt_memorysearch, form.memorySearch_btn, form.clear_btn, form.Memory_Table)
    End Function

    ' The search ignores case; Clear shows every row again.
    <Theory>
    <InlineData("IC", "wcn3990", "WCN3990")>
    <InlineData("Memory", "klmbg2", "KLMBG2JETD-B041")>
    Public Sub SearchShowsTheRowsThatHoldThePart(database As String, text As String, part As String)
        Dim db = OpenDatabase(database)
        Dim all = DataRows(db.Grid)
        Assert.True(all.Count > 2)

        db.Box.Text = text
        db.Search.PerformClick()
        ' The search matches text contained in any column and ignores case, so a lower-case
        ' fragment finds exactly this upper-case part.
        Assert.Equal({part}, DataRows(db.Grid))

        db.Clear.PerformClick()
        Assert.Equal("", db.Box.Text)
        Assert.Equal(all, DataRows(db.Grid))
        db.Form.Close()
    End Sub

    ' Characters that a filter expression treats specially are searched for as they are.
    <Theory>
    <InlineData("qualcomm's", "PMI8952")>
    <InlineData("no such part", "")>
    <InlineData("%", "")>
    <InlineData("*", "")>
    <InlineData("[pm", "")>
    <InlineData("(pmic)", "PM8953")>
    Public Sub SearchTakesTheTextAsItIs(text As String, parts As String)
        Dim db = OpenDatabase("IC")
        db.Box.Text = text
        db.Search.PerformClick()
        ' An empty parts string splits to no entries; "%" or "*" is bracketed into a literal, so
        ' such a case expects no rows.
        Assert.Equal(parts.Split({","c}, StringSplitOptions.RemoveEmptyEntries), DataRows(db.Grid))
        db.Form.Close()
    End Sub

    <Fact>
    Public Sub AMissingDataFileGivesAMessageAndAnEmptyGrid()
        Dim dataFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "Memory_Database.csv")
        ' The data file is moved aside so LoadDatabase fails inside its Try. Finally restores it
        ' even when an assertion fails, because later tests read it.
        File.Move(dataFile, dataFile & ".away")
        Try
            Dim db As (Form As Form1, Box As TextBox, Search As Button, Clear As Button, Grid As DataGridView)
            Dim shown = Messages(Sub() db = OpenDatabase("Memory"))
            Assert.StartsWith("Unable to read the database Memory_Database.csv.", shown.Single())
            Assert.Empty(DataRows(db.Grid))
            db.Box.Text = "emmc"
            db.Search.PerformClick()
            ' The empty table has no columns, so SearchDatabase removes the filter and the grid
            ' stays empty.
            Assert.Empty(DataRows(db.Grid))
            db.Form.Close()
        Finally
            File.Move(dataFile & ".away", dataFile)
        End Try
    End Sub
End Class
