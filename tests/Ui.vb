Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports Absolute_Media_Library.My

''' <summary>
''' Drives the program as its user does: one UI thread holds the main window (the program's own
''' default instance of frmMain, shown once, so its Load runs as at a start), every test hands its
''' steps to that thread, and modal dialogs and message boxes are answered by timers.
''' </summary>
Friend Module Ui

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    ''' <summary>Texts of the message boxes answered since the last Run began.</summary>
    Friend Messages As New List(Of String)
    ''' <summary>The library open right after the start, and the status bar's Total and version then.</summary>
    Friend Started() As String

    ''' <summary>Runs the steps on the UI thread and waits for them (at most a minute).</summary>
    Friend Sub Run(ByVal steps As Action)
        SyncLock Work
            If UiThread Is Nothing Then
                UiThread = New Thread(Sub()
                                          For Each a As Action In Work.GetConsumingEnumerable()
                                              a()
                                          Next
                                      End Sub)
                UiThread.IsBackground = True
                UiThread.SetApartmentState(ApartmentState.STA)
                UiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         Messages.Clear()
                         If Not MyProject.Forms.frmMain.Visible Then
                             CommandLine()
                             MyProject.Forms.frmMain.Show()
                             Pump()
                             Started = New String() {modData.LSD.DatabaseFile, Main.slblTotal.Text, Main.slblDBversion.Text}
                         End If
                         Pump()
                         steps()
                         Pump()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(60000) Then Throw New TimeoutException("the UI steps did not finish: a dialog left open?")
        If failure IsNot Nothing Then Throw New Exception("UI steps failed: " & failure.Message, failure)
    End Sub

    Friend ReadOnly Property Main As frmMain
        Get
            Return MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>Runs the steps with the UI thread's culture set to the named one, then puts it back.</summary>
    Friend Sub InCulture(ByVal name As String, ByVal steps As Action)
        Dim culture As Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(name)
        Try
            steps()
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>Sets the program's command-line arguments (the test runner's otherwise).</summary>
    Friend Sub CommandLine(ByVal ParamArray args() As String)
        GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)(args))
    End Sub

    Friend Sub Pump()
        For i As Integer = 1 To 5
            System.Windows.Forms.Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Calls a method of a form that its own buttons and menus reach (handlers are private).
    ''' </summary>
    Friend Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim m As MethodInfo = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Try
            Return m.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Clicks a menu item or button of the main window by its field name.</summary>
    Friend Sub Click(ByVal target As Object, ByVal name As String)
        Invoke(target, name & "_Click", target, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Answers the next modal form that the test forms: when a form of that kind is shown, the
    ''' answer runs on it (it fills fields and clicks a button).
    ''' </summary>
    Friend Sub OnDialog(ByVal isIt As Func(Of Form, Boolean), ByVal answer As Action(Of Form))
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToArray()
                                   If f.Visible AndAlso isIt(f) Then
                                       t.Stop()
                                       t.Dispose()
                                       answer(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Friend Sub OnDialog(Of T As Form)(ByVal answer As Action(Of T))
        OnDialog(Function(f) TypeOf f Is T, Sub(f) answer(DirectCast(f, T)))
    End Sub

    ''' <summary>Answers the next message boxes in turn with these buttons; their texts go to Messages.</summary>
    Friend Sub OnMessage(ByVal ParamArray results() As DialogResult)
        If results.Length = 0 Then Return
        OnDialog(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None,
                 Sub(f)
                     Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                     f.DialogResult = results(0)
                     OnMessage(results.Skip(1).ToArray())
                 End Sub)
    End Sub

    ''' <summary>Selects exactly the rows of the grid whose cell under key holds one of the values.</summary>
    Friend Sub SelectRows(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal key As String, ByVal ParamArray values() As String)
        grid.Selected.Rows.Clear()
        For i As Integer = 0 To grid.Rows.Count - 1
            If values.Contains(CStr(grid.Rows(i).Cells(key).Value)) Then grid.Rows(i).Selected = True
        Next
    End Sub

    ''' <summary>Answers the next open or save file dialog with the given path.</summary>
    Friend Sub OnFileDialog(ByVal path As String)
        OnDialog(Function(f) f.GetType().Name = "DialogForm",
                 Sub(f)
                     f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                     f.Controls.OfType(Of Button)().First(Function(b) b.Text.Trim() = "Open" OrElse b.Text.Trim() = "Save").PerformClick()
                 End Sub)
    End Sub

    ''' <summary>Opens the library at path in the main window (created from the template when absent).</summary>
    Friend Sub OpenLibrary(ByVal path As String)
        Invoke(Main, "OpenLibrary", path)
        Pump()
    End Sub

    ''' <summary>A new library in a fresh folder, opened in the main window.</summary>
    Friend Function NewLibrary() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "aml-tests", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim path As String = IO.Path.Combine(folder, "Library.aml")
        OpenLibrary(path)
        Return path
    End Function

    ''' <summary>Rows of one table as the library file holds it, read through a fresh data layer.</summary>
    Friend Function FileTable(ByVal path As String, ByVal table As String) As DataTable
        Dim d As New modData.LSData
        d.DatabaseFile = path
        d.SetConnectionString()
        d.GetData()
        Return d.dsMain.Tables(table)
    End Function

End Module
