Imports System.Reflection
Imports System.Threading

' Forms are driven on one thread, one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs Form1 as the program does, on this thread with a WinForms message loop, and answers the
''' dialogs it opens.
''' </summary>
Public Module FormDriver
    Public Function PumpUntil(done As Func(Of Boolean), Optional seconds As Double = 20) As Boolean
        Dim watch = Stopwatch.StartNew()
        Do Until done()
            If watch.Elapsed.TotalSeconds > seconds Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    ' A fast server lets Load open the startup dialogs before Show returns: start AnswerDialogs first.
    Public Function OpenForm1(startupUrl As String) As Form1
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Environment.SetEnvironmentVariable("RMA_STARTUP_URL", startupUrl)
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Until disposed, hands each open dialog (any form but Form1) to answer every 50 ms, also
    ''' inside the dialogs' own modal loops; answer closes the dialog once it has what it needs.
    ''' </summary>
    Public Function AnswerDialogs(answer As Action(Of Form)) As IDisposable
        Dim poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler poll.Tick,
            Sub()
                poll.Stop()
                For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) Not TypeOf f Is Form1 AndAlso f.Visible).ToList()
                    answer(dialog)
                Next
                poll.Start()
            End Sub
        poll.Start()
        Return poll
    End Function

    ''' <summary>Runs click, answering the message boxes it opens; returns their texts.</summary>
    Public Function Messages(click As Action) As List(Of String)
        Dim shown As New List(Of String)
        Using AnswerDialogs(Sub(dialog)
                                shown.Add(MessageText(dialog))
                                dialog.Close()
                            End Sub)
            click()
            PumpUntil(Function() shown.Count > 0, 5)
        End Using
        Return shown
    End Function

    Public Function Field(target As Object, name As String, Optional type As Type = Nothing) As Object
        Return If(type, target.GetType()).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>The text of a message box, as Mono's MessageBox form holds it.</summary>
    Public Function MessageText(dialog As Form) As String
        Return CStr(Field(dialog, "msgbox_text"))
    End Function

    ''' <summary>A file of the project, found from the test's output folder upwards.</summary>
    Public Function ProjectFile(relativePath As String) As String
        Dim folder = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(folder.FullName, relativePath))
            folder = folder.Parent
        Loop
        Return Path.Combine(folder.FullName, relativePath)
    End Function

    Public Function DataRows(grid As DataGridView) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList()
    End Function
End Module
