' Checks library settings and login rights, program settings, licence activation, the About box,
' help and exit, mostly by clicking the main form with a handler answering each dialog. Values
' changed on MySettings.Default are copied first and written back in a Finally block, because they
' persist beyond the test. The last test instead starts the program in a separate Mono process
' with its own home folder and drives its real window through xdotool. It uses Xdo to run
' commands, MainWindows and NewMainWindow to find and wait for windows, and StartProgram to
' launch.
Imports System.Diagnostics
Imports System.Reflection
Imports System.Threading
Imports Absolute_Media_Library.My

''' <summary>
''' Library properties and security, program settings, licence activation, about and help, and
''' exit.
''' </summary>
Public Class SecurityTests

    ''' <summary>Whether the main window takes the user's clicks and keys (not left disabled by a dialog).</summary>
    Private Shared Function MainTakesInput() As Boolean
        ' Looks for Mono's XplatUI class in the Windows Forms assembly. When that class is absent,
        ' the form's Enabled property decides.
        Dim xplat As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        If xplat Is Nothing Then Return Ui.Main.Enabled
        ' IsEnabled is reached through reflection and given the main window's handle, so the
        ' window's native state is what gets checked.
        Return CBool(xplat.GetMethod("IsEnabled", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Nothing, New Object() {Ui.Main.Handle}))
    End Function

    ''' <summary>Answers the next login dialog as the given user with the given password (Nothing: Cancel).</summary>
    Private Shared Sub OnLogin(ByVal user As String, ByVal password As String)
        ' With password Nothing the dialog is cancelled and user is ignored. Otherwise the user
        ' name is typed into the combo box and OK is clicked.
        Ui.OnDialog(Of frmLogin)(Sub(f)
                                     If password Is Nothing Then
                                         f.cmdCancel.PerformClick()
                                     Else
                                         f.cbLoginAs.Text = user
                                         f.txtPassword.Text = password
                                         f.cmdOK.PerformClick()
                                     End If
                                 End Sub)
    End Sub

    <Fact>
    Public Sub LibraryPropertiesSaveNamesNotesAndPasswords()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   ' Every text field and both check boxes are set in one session, then each is
                   ' read back from the Config row of the file, not from the form.
                   Ui.OnDialog(Of frmLibrarySettings)(Sub(f)
                                                          f.txtLibraryName.Text = "Films"
                                                          f.txtLibrarianName.Text = "Ann"
                                                          f.txtLibrarianEmail.Text = "ann@example.org"
                                                          f.txtNotes.Text = "Shelf 2"
                                                          f.cbUseSecurity.Checked = True
                                                          f.txtBrowsePassword.Text = "b"
                                                          f.txtEditPassword.Text = "e"
                                                          f.txtAdminPassword.Text = "a"
                                                          f.cbMayDelete.Checked = True
                                                          f.cmdOK.PerformClick()
                                                      End Sub)
                   Ui.Click(Ui.Main, "cmdLibraryProperties")
                   ' Checked after each dialog, so the main window must have its input back once
                   ' the dialog closes.
                   Assert.True(MainTakesInput())
                   Dim c As DataRow = Ui.FileTable(path, "Config").Rows(0)
                   Assert.Equal({"Films", "Ann", "ann@example.org", "Shelf 2", "b", "e", "a"},
                                {c("LibraryName"), c("LibrarianName"), c("LibrarianEmail"), c("Notes"), c("BrowsePassword"), c("EditPassword"), c("AdminPassword")})
                   Assert.True(CBool(c("UseSecurity")))
                   Assert.True(CBool(c("EditDelete")))

                   ' Cancel keeps what the file holds.
                   Ui.OnDialog(Of frmLibrarySettings)(Sub(f)
                                                          f.txtLibraryName.Text = "Other"
                                                          f.cmdCancel.PerformClick()
                                                      End Sub)
                   Ui.Click(Ui.Main, "cmdLibraryProperties")
                   Assert.True(MainTakesInput())
                   Assert.Equal("Films", Ui.FileTable(path, "Config").Rows(0)("LibraryName"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SecuredLibraryAsksForALoginAndGivesEachUserItsRights()
        Ui.Run(Sub()
                   Dim path As String = Ui.NewLibrary()
                   ' The passwords are written straight to the Config row and saved before any
                   ' open. EditDelete False is what later keeps Editor from deleting.
                   Dim c As DataRow = LSD.dsMain.Config.Rows(0)
                   c("UseSecurity") = True
                   c("BrowsePassword") = "b"
                   c("EditPassword") = "e"
                   c("AdminPassword") = "a"
                   c("EditDelete") = False
                   LSD.SaveData()
                   Dim m As frmMain = Ui.Main

                   ' A wrong password closes the library.
                   OnLogin("Editor", "x")
                   Ui.OnMessage(DialogResult.OK)
                   Ui.OpenLibrary(path)
                   Assert.Equal({"Login Failed"}, Ui.Messages.ToArray())
                   ' The failed login does not leave the library open read-only: no file is
                   ' current afterwards.
                   Assert.Equal("", LSD.DatabaseFile)
                   Assert.Equal("", m.slblLibraryName.Text)

                   ' Browser: looks only.
                   OnLogin("Browser", "b")
                   Ui.OpenLibrary(path)
                   Assert.Equal(path, LSD.DatabaseFile)
                   Assert.Equal("Browser", m.slblLoggedInAs.Text)
                   ' Login stays enabled so a Browser can switch to a user with more rights, as
                   ' the next step does.
                   Assert.True(m.cmdLogin.Enabled)
                   Assert.False(m.cmdAddRecord.Enabled OrElse m.cmdSaveRecord.Enabled OrElse m.cmdDeleteRecord.Enabled OrElse m.cmdPeople.Enabled OrElse
                                m.cmdLoanReturn.Enabled OrElse m.cmdReports.Enabled OrElse m.cmLoan.Enabled OrElse m.cmdLibraryProperties.Enabled OrElse
                                m.menuExport.Enabled OrElse m.cmdCompactRepair.Enabled OrElse m.cmdConfig.Enabled)

                   ' Login switches to Editor: edits, loans and reports, deletes only when allowed, no library properties.
                   OnLogin("Editor", "e")
                   Ui.Click(m, "cmdLogin")
                   Assert.Equal("Editor", m.slblLoggedInAs.Text)
                   ' Editor gets editing, people, loans and reports, while EditDelete False keeps
                   ' both delete commands off.
                   Assert.True(m.cmdAddRecord.Enabled AndAlso m.cmdSaveRecord.Enabled AndAlso m.cmdPeople.Enabled AndAlso m.cmLoan.Enabled AndAlso m.cmdReports.Enabled)
                   Assert.False(m.cmdDeleteRecord.Enabled OrElse m.cmDelete.Enabled OrElse m.cmdLibraryProperties.Enabled OrElse m.menuExport.Enabled)

                   ' Administrator: everything.
                   OnLogin("Administrator", "a")
                   Ui.Click(m, "cmdLogin")
                   Assert.Equal("Administrator", m.slblLoggedInAs.Text)
                   ' menuDowngradeDBtoV7 is checked as well, and here it is enabled only for
                   ' Administrator.
                   Assert.True(m.cmdDeleteRecord.Enabled AndAlso m.cmdLibraryProperties.Enabled AndAlso m.menuExport.Enabled AndAlso m.menuDowngradeDBtoV7.Enabled)

                   ' A cancelled login fails and closes the library.
                   Ui.Messages.Clear()
                   OnLogin(Nothing, Nothing)
                   Ui.OnMessage(DialogResult.OK)
                   Ui.Click(m, "cmdLogin")
                   Assert.Equal({"Login Failed"}, Ui.Messages.ToArray())
                   Assert.Equal("", LSD.DatabaseFile)

                   ' With no editor password held (null), an Editor login fails like a wrong one.
                   Dim d As New modData.LSData With {.DatabaseFile = path}
                   d.SetConnectionString()
                   d.GetData()
                   d.dsMain.Config.Rows(0)("EditPassword") = DBNull.Value
                   d.SaveData()
                   Ui.Messages.Clear()
                   ' An empty password must not match the null value, so Editor with "" fails.
                   OnLogin("Editor", "")
                   Ui.OnMessage(DialogResult.OK)
                   Ui.OpenLibrary(path)
                   Assert.Equal({"Login Failed"}, Ui.Messages.ToArray())
                   Assert.Equal("", LSD.DatabaseFile)
               End Sub)
    End Sub

    <Fact>
    Public Sub ProgramSettingsAreSavedAndUsedAtTheNextStartAndInReports()
        ' The nine settings this test changes are read before it starts. Finally writes them back
        ' and calls Save, so the stored user settings are left as found.
        Dim names() As String = {"StartupLibraryFile", "DefaultSortPrimary", "DefaultSortSecondary", "PageSizeWidth", "PageSizeHeight", "PageMarginTop", "PageMarginBottom", "PageMarginLeft", "PageMarginRight"}
        Dim saved() As Object = names.Select(Function(n) MySettings.Default(n)).ToArray()
        Ui.Run(Sub()
                   Try
                       Dim path As String = Ui.NewLibrary()
                       ' Sorted by artist then title, artist A has Yak and artist B has Ant and
                       ' Zed, so the grid should read Yak, Ant, Zed. By title alone it would read
                       ' Ant, Yak, Zed.
                       For Each r As String() In {({"Zed", "B"}), ({"Yak", "A"}), ({"Ant", "B"})}
                           LSD.dsMain.Main.AddMainRow(Now, r(0), r(1), "", "DVD", r(0), Now, 1, 0, "", 1, "", Nothing, Nothing, Nothing, Nothing, "")
                       Next
                       LSD.SaveData()

                       ' Cancel stores nothing.
                       Ui.OnDialog(Of frmProgramSettings)(Sub(f)
                                                              f.cbSortPrimary.Text = "Location"
                                                              f.cmdCancel.PerformClick()
                                                          End Sub)
                       Ui.Click(Ui.Main, "cmdConfig")
                       ' saved(1) is DefaultSortPrimary as it was before, so the Location typed in
                       ' the cancelled dialog was dropped.
                       Assert.Equal(saved(1), MySettings.Default.DefaultSortPrimary)

                       Ui.OnDialog(Of frmProgramSettings)(Sub(f)
                                                              f.txtDefaultLibrary.Text = path
                                                              f.cbSortPrimary.Text = "Artist"
                                                              f.cbSortSecondary.Text = "Title"
                                                              f.txtPageSizeWidth.Text = "11"
                                                              f.txtPageSizeHeight.Text = "8.5"
                                                              f.txtPageMarginLeft.Text = "0.5"
                                                              f.cmdOK.PerformClick()
                                                          End Sub)
                       Ui.Click(Ui.Main, "cmdConfig")
                       Assert.True(MainTakesInput())
                       ' Reload rereads the stored settings, so the asserts see what OK saved
                       ' rather than values held only in memory.
                       MySettings.Default.Reload()
                       Assert.Equal(path, MySettings.Default.StartupLibraryFile)
                       Assert.Equal(11.0F, MySettings.Default.PageSizeWidth)

                       ' The next start opens the startup library sorted by artist, then title.
                       Ui.NewLibrary()
                       ' A new library is made current first, so finding path current afterwards
                       ' shows Load chose the startup library.
                       Ui.Invoke(Ui.Main, "frmMain_Load", Ui.Main, EventArgs.Empty)
                       Ui.Pump()
                       Assert.Equal(path, LSD.DatabaseFile)
                       Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Ui.Main.ugTitles
                       Assert.Equal({"Yak", "Ant", "Zed"}, Enumerable.Range(0, g.Rows.Count).Select(Function(i) CStr(g.Rows(i).Cells("Title").Value)).ToArray())

                       ' Reports are laid out on the page size and margins.
                       Ui.Click(Ui.Main, "cmdReportInventoryByMediaType")
                       Dim viewer As frmReportViewer = System.Windows.Forms.Application.OpenForms.OfType(Of frmReportViewer)().Last()
                       Dim page As DataDynamics.ActiveReports.Document.Page = viewer.Viewer1.Document.Pages(0)
                       viewer.Close()
                       Assert.Equal({11.0F, 8.5F}, {page.Width, page.Height})
                       ' The leftmost text starts at 0.5, the left margin typed into the dialog.
                       Assert.Equal(0.5F, page.Items.OfType(Of DataDynamics.ActiveReports.Document.TextItem)().Min(Function(t) t.Bounds.Left))
                   Finally
                       For i As Integer = 0 To names.Length - 1
                           MySettings.Default(names(i)) = saved(i)
                       Next
                       MySettings.Default.Save()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ActivateRefusesAnEmptyNameAndAWrongKeyAndTheProgramStaysInTrialMode()
        Ui.Run(Sub()
                   ' Three tries, each with one OK answer: an empty name, a numeric key that is
                   ' wrong, and a key that is not a number. All three are refused, then Cancel
                   ' closes the dialog.
                   Ui.OnDialog(Of frmActivate)(Sub(f)
                                                   For Each entry As String() In {({"", "1"}), ({"Ann Smith", "123456"}), ({"Ann Smith", "not a key"})}
                                                       f.txtName.Text = entry(0)
                                                       f.txtKey.Text = entry(1)
                                                       Ui.OnMessage(DialogResult.OK)
                                                       f.cmdActivate.PerformClick()
                                                   Next
                                                   f.cmdCancel.PerformClick()
                                               End Sub)
                   Ui.Click(Ui.Main, "cmdActivate")
                   Assert.Equal({"Please enter the name the license is registered to.", "The license key is not valid for this name.", "The license key is not valid for this name."}, Ui.Messages.ToArray())
                   Assert.False(modWebServices.Licensed)
                   Assert.Equal("Trial Mode", modWebServices.LicensedTo)
                   ' The key file path is checked with backslashes turned into slashes, so a
                   ' Windows-style path still names the file on a Unix file system.
                   Assert.False(IO.File.Exists(modWebServices.KeyFilePath.Replace("\", "/")))
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramVersionAndTrialMode()
        Ui.Run(Sub()
                   Dim texts() As String = Nothing
                   Ui.OnDialog(Of frmAbout)(Sub(f)
                                                ' The labels are read inside the handler while the
                                                ' dialog is still open, and kept for the asserts
                                                ' after the click.
                                                texts = {f.lblVersion.Text, f.lblLicensedTo.Text}
                                                f.cmdOK.PerformClick()
                                            End Sub)
                   Ui.Click(Ui.Main, "cmdAbout")
                   Assert.Equal({"Version 9.0.0", "Licensed to Trial Mode"}, texts)
               End Sub)
    End Sub

    ''' <summary>Runs xdotool on the tests' display and returns what it prints.</summary>
    Private Shared Function Xdo(ByVal ParamArray args() As String) As String
        ' Arguments are joined with spaces and not quoted, so an argument holding spaces or
        ' special characters must carry its own quotes, as MainWindows does.
        Dim si As New ProcessStartInfo("xdotool", String.Join(" ", args)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(si)
            ' Output is read to the end before waiting, so a full pipe cannot stop xdotool from
            ' exiting. The result of the ten-second wait is not checked.
            Dim out As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit(10000)
            Return out
        End Using
    End Function

    ''' <summary>The program's main windows that are shown now.</summary>
    Private Shared Function MainWindows() As String()
        ' Window ids come one per line. RemoveEmptyEntries drops the empty piece after the final
        ' line feed and gives an empty array when nothing matches. The anchored pattern matches
        ' the exact main title only.
        Return Xdo("search", "--onlyvisible", "--name", """^Absolute Media Library$""").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Starts the program as its user does, in its own process with the given home folder.</summary>
    Private Shared Function StartProgram(ByVal home As String) As Process
        ' Starts the program's own assembly under mono, with HOME and the XDG folders pointing at
        ' home, so its user.config and the desktop's choice of HTML viewer both come from that
        ' folder. MONO_IOMAP=all lets Mono accept Windows-style paths.
        Dim si As New ProcessStartInfo("mono", """" & GetType(frmMain).Assembly.Location & """") With {.UseShellExecute = False}
        si.EnvironmentVariables("HOME") = home
        si.EnvironmentVariables("XDG_CONFIG_HOME") = home
        si.EnvironmentVariables("XDG_DATA_HOME") = home
        si.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(si)
    End Function

    ''' <summary>Waits (at most 30 seconds) for a main window that was not shown before, and returns it.</summary>
    Private Shared Function NewMainWindow(ByVal before() As String) As String
        ' 120 tries 250 ms apart make the 30 seconds. Windows listed in before are skipped, so an
        ' older window is never returned.
        For i As Integer = 1 To 120
            Dim w As String = MainWindows().FirstOrDefault(Function(x) Not before.Contains(x))
            If w IsNot Nothing Then Return w
            Thread.Sleep(250)
        Next
        Throw New TimeoutException("the program's main window did not show")
    End Function

    <Fact>
    Public Sub HelpOpensThePageInTheUsersBrowserAndExitSavesTheWindowForTheNextStart()
        ' A fresh folder for each run, so settings saved by an earlier run cannot make the
        ' geometry check pass.
        Dim home As String = IO.Path.Combine(IO.Path.GetTempPath(), "aml-tests", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(home, "applications"))
        ' The user's HTML viewer (xdg settings in the program's home) keeps a copy of the page it is given.
        Dim shown As String = IO.Path.Combine(home, "shown.htm")
        ' text/html is mapped to a desktop entry whose Exec copies the opened file to shown, so
        ' the copy holds what the program handed to the viewer.
        IO.File.WriteAllText(IO.Path.Combine(home, "mimeapps.list"), "[Default Applications]" & vbLf & "text/html=amlhelptest.desktop" & vbLf)
        IO.File.WriteAllText(IO.Path.Combine(home, "applications", "amlhelptest.desktop"), "[Desktop Entry]" & vbLf & "Type=Application" & vbLf & "Name=Help viewer" & vbLf & "Exec=cp %f " & shown & vbLf)
        Dim first As Process = Nothing, second As Process = Nothing
        Try
            Dim before() As String = MainWindows()
            first = StartProgram(home)
            Dim w As String = NewMainWindow(before)

            ' Help, the toolbar button after Options.
            Xdo("windowraise", w, "mousemove", "--window", w, "485", "12", "click", "1")
            ' Up to 60 checks 250 ms apart, about 15 seconds, for a non-empty copy. Requiring a
            ' length above zero skips a file that exists but is still empty.
            For i As Integer = 1 To 60
                If IO.File.Exists(shown) AndAlso New IO.FileInfo(shown).Length > 0 Then Exit For
                Thread.Sleep(250)
            Next
            Dim page As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "help", "index.htm")
            Assert.True(IO.File.Exists(shown), "the help page did not reach the browser")
            ' Compared with help/index.htm beside the program's assembly, so the page opened must
            ' be that file.
            Assert.Equal(IO.File.ReadAllText(page), IO.File.ReadAllText(shown))

            ' 100, 80 and 900 by 650 are the values the saved settings and the second start must
            ' show.
            Xdo("windowmove", w, "100", "80")
            Xdo("windowsize", w, "900", "650")
            Thread.Sleep(500)
            ' Library menu, then its last item, Exit.
            Xdo("windowraise", w, "mousemove", "--window", w, "76", "12", "click", "1")
            Thread.Sleep(1000)
            ' Keys go to whichever window has focus, which is why the window is raised and clicked
            ' first.
            Xdo("key", "Up", "Return")
            Assert.True(first.WaitForExit(20000), "Exit did not end the program")

            ' Single fails the test unless exactly one user.config was written under home.
            Dim config As String = IO.Directory.GetFiles(home, "user.config", IO.SearchOption.AllDirectories).Single()
            Dim doc As New Xml.XmlDocument
            doc.Load(config)
            Assert.Equal({"100", "80", "False"}, {"WindowLeft", "WindowTop", "WindowMaximized"}.Select(Function(n) doc.SelectSingleNode("//setting[@name='" & n & "']/value").InnerText).ToArray())

            second = StartProgram(home)
            ' before still holds the windows from ahead of the first start. The first instance has
            ' exited, so the new window belongs to the second instance.
            Dim geometry As String = Xdo("getwindowgeometry", "--shell", NewMainWindow(before))
            ' getwindowgeometry --shell prints lines like X=100, so the four lines in a row show
            ' the second start used the saved position and size.
            Assert.Contains("X=100" & vbLf & "Y=80" & vbLf & "WIDTH=900" & vbLf & "HEIGHT=650", geometry)
        Finally
            ' Either process may be Nothing if a step failed before it started. Any that is still
            ' running is killed, so no window outlives the test.
            For Each p As Process In {first, second}
                If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill()
            Next
        End Try
    End Sub

End Class
