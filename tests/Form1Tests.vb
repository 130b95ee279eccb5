Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The jobs of ObvaVan through Form1, each test in its own USERPROFILE. A transfer ends by starting
''' ACH\beltano.bat, which fails under Mono, and Form1 shows that error in a MsgBox: Click reads the
''' script while that box is open, as the transfer removes it afterwards, and closes the box.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random folder under the temp path as its profile, and the transfers'
    ''' ACH folder lies inside it.
    ''' </summary>
    Private ReadOnly profile As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly ach As String = Path.Combine(profile, "ACH")
    ''' <summary>
    ''' The shared default settings instance is used, so the constructor must reset it, or features
    ''' and values saved by one test would carry into the next.
    ''' </summary>
    Private ReadOnly settings As Global.ObvaVan.My.MySettings = Global.ObvaVan.My.MySettings.Default
    Private form As Form1
    Private written As String()

    Public Sub New()
        Directory.CreateDirectory(profile)
        ' This is set before any Form1 is created, because the expected scripts and folders lie
        ' under this profile's ACH folder.
        Environment.SetEnvironmentVariable("USERPROFILE", profile)
        settings.Reset()
        ' These four values appear in every expected script: host, user and password as its first
        ' three lines, and the data library inside the host path.
        settings.System = "localhost"
        settings.User = "achuser"
        settings.Password = "secret"
        settings.DataLib = "PRODLIB"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form is disposed before the folder is deleted, so nothing it started still refers to
        ' the profile when it is removed.
        If form IsNot Nothing Then form.Dispose()
        Directory.Delete(profile, True)
    End Sub

    ''' <summary>Turns the named features on and shows Form1 as the program starts it.</summary>
    Private Sub Start(ParamArray features As String())
        For Each feature In features
            ' The settings indexer takes a property name, so each feature must be spelled exactly
            ' as a setting. The values are set before New Form1, which reads them when it is
            ' created.
            settings(feature) = True
        Next
        form = New Form1()
        form.Show()
    End Sub

    ''' <summary>
    ''' Clicks a button or menu item. Each modal form that opens gets the next answer; one that is
    ''' left without an answer, such as a MsgBox, is closed and counted.
    ''' </summary>
    Private Function Click(item As Object, ParamArray answers As Action(Of Form)()) As Integer
        ' Answers are used in the order the modal forms appear, and each answer is used only once.
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim closed As Integer = 0
        ' A Windows Forms timer ticks on the UI thread, so it keeps firing inside the modal loop
        ' that PerformClick enters while a dialog is open. That is how the answers reach dialogs
        ' that would otherwise block the test.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    For Each open As Form In Application.OpenForms
                        If open.Modal AndAlso open.Visible Then
                            If pending.Count > 0 Then
                                pending.Dequeue()(open)
                            Else
                                ' The script is read each time an unanswered box is found, so
                                ' written holds the copy seen at the last one.
                                If File.Exists(Path.Combine(ach, "asiftps.txt")) Then written = File.ReadAllLines(Path.Combine(ach, "asiftps.txt"))
                                closed += 1
                                open.Close()
                            End If
                            ' Only one modal form is handled per tick; closing or answering one
                            ' can change OpenForms, and a dialog opened by that action is handled
                            ' on a later tick.
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            ' item is Object, so PerformClick is bound at run time and works for both Buttons and
            ' ToolStripMenuItems.
            item.PerformClick()
        End Using
        ' Answered dialogs are not counted. For example, About closed by its own OK returns 0.
        Return closed
    End Function

    Private Shared Function PickDate(day As Date) As Action(Of Form)
        Return Sub(dialog)
                   ' DirectCast fails the test if the dialog that opened is not a DatePick.
                   With DirectCast(dialog, DatePick)
                       .DateTimePicker1.Value = day
                       .ButtonOK.PerformClick()
                   End With
               End Sub
    End Function

    Private Shared Function PickFiles(ParamArray names As String()) As Action(Of Form)
        Return Sub(dialog)
                   Dim boxes = dialog.Controls.OfType(Of ComboBox)()
                   ' The names are quoted and joined by spaces, so a.pdf and b.pdf become "a.pdf"
                   ' "b.pdf", which selects several files at once.
                   boxes.First(Function(box) box.TabIndex = 1).Text = """" & String.Join(""" """, names) & """"
                   dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = "Open").PerformClick()
               End Sub
    End Function

    ''' <summary>The script the last transfer wrote, which holds the password and is gone once it ends.</summary>
    Private Function Script() As String()
        ' This also checks that the transfer removed the script, which holds the password.
        Assert.False(File.Exists(Path.Combine(ach, "asiftps.txt")))
        Return written
    End Function

    ''' <summary>The script of a download from the host folder cd into the ACH subfolder lcd.</summary>
    Private Function Expected(cd As String, lcd As String, ParamArray commands As String()) As String()
        ' Every download script has the same shape: open, user, password, cd, lcd, prompt, then
        ' the commands, then quit. So Expected with one mget command gives eight lines.
        Dim lines As New List(Of String) From {"open localhost", "achuser", "secret",
            $"cd ""{cd}""", $"lcd ""{profile}\ACH\{lcd}""", "prompt"}
        lines.AddRange(commands)
        lines.Add("quit")
        Return lines.ToArray()
    End Function

    <Fact>
    Public Sub StartShowsTheMenusAndOnlyTheButtonsAndFoldersOfTheFeaturesTurnedOn()
        Start("Email", "AR", "PositivePay")

        Assert.Equal("AldeRia Banking Interface", form.Text)
        Assert.Equal({"&Setup", "&Exit"}, form.FileToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        Assert.Equal({"&About"}, form.HelpToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        Assert.All({form.SetupToolStripMenuItem, form.ExitToolStripMenuItem, form.AboutToolStripMenuItem1}, Sub(i) Assert.NotNull(i.Image))
        Dim shown = form.Controls.OfType(Of Button)().Where(Function(b) b.Visible).Select(Function(b) b.Text)
        ' The sort is ordinal because only which buttons are visible matters here, not their order
        ' on the form.
        Assert.Equal({"Get AP Stubs", "Get AR Files", "Get Extra AR Files", "Get PR Stubs", "Get Positive Pay"}, shown.OrderBy(Function(t) t, StringComparer.Ordinal))
        ' The folders of the features that are on must exist right after start, and the folders of
        ' the features that are off must not.
        Assert.All({"PR/Email", "AP", "AR", "PositivePay"}, Sub(d) Assert.True(Directory.Exists(Path.Combine(ach, d)), d))
        Assert.All({"GR", "MR", "Prenote"}, Sub(d) Assert.False(Directory.Exists(Path.Combine(ach, d)), d))
    End Sub

    <Fact>
    Public Sub SetupOkAppliesAndKeepsTheSettingsAndCancelChangesNothing()
        Start()
        Dim shownLib As String = Nothing
        Click(form.SetupToolStripMenuItem,
              Sub(dialog)
                  With DirectCast(dialog, Setup)
                      shownLib = .TextBoxDataLib.Text
                      .TextBoxDataLib.Text = "TESTLIB"
                      .CheckBoxAR.Checked = True
                      .CheckBoxMR.Checked = True
                      .ButtonOK.PerformClick()
                  End With
              End Sub)

        ' shownLib shows that Setup_Load displayed the stored value before it was edited.
        Assert.Equal("PRODLIB", shownLib)
        ' The form applies the new features as soon as Setup closes with OK, without a restart.
        Assert.True(form.ButtonAR.Visible And form.ButtonMR.Visible)
        Assert.False(form.ButtonPR.Visible)
        Assert.True(Directory.Exists(Path.Combine(ach, "AR")) And Directory.Exists(Path.Combine(ach, "MR")))
        ' Reload rereads the persisted values, proving that OK saved them rather than only
        ' changing them in memory.
        settings.Reload()
        Assert.Equal("TESTLIB", settings.DataLib)
        Assert.True(settings.AR And settings.MR)

        Dim shownAR As Boolean
        Click(form.SetupToolStripMenuItem,
              Sub(dialog)
                  With DirectCast(dialog, Setup)
                      shownAR = .CheckBoxAR.Checked
                      .CheckBoxAR.Checked = False
                      .CheckBoxPayroll.Checked = True
                      .TextBoxDataLib.Text = "OTHER"
                      .ButtonCancel.PerformClick()
                  End With
              End Sub)

        ' The second opening shows the value saved the first time.
        Assert.True(shownAR)
        Assert.True(form.ButtonAR.Visible)
        ' After Cancel, no button or folder appears for the feature that was ticked but not saved.
        Assert.False(form.ButtonPR.Visible Or Directory.Exists(Path.Combine(ach, "PR")))
        Assert.True(settings.AR)
        Assert.False(settings.Payroll)
        Assert.Equal("TESTLIB", settings.DataLib)
    End Sub

    <Fact>
    Public Sub AboutShowsTheTitleAndVersionAndOkClosesIt()
        Start()
        Dim title As String = Nothing, product As String = Nothing, version As String = Nothing
        Dim leftOpen = Click(form.AboutToolStripMenuItem1,
                             Sub(dialog)
                                 With DirectCast(dialog, AboutBox)
                                     title = .Text
                                     product = .Label1.Text
                                     version = .Label2.Text
                                     .ButtonOK.PerformClick()
                                 End With
                             End Sub)

        Assert.Equal("About Alderia Bank Interface", title)
        Assert.Equal("Alderia Bank Interface", product)
        ' Any four-part numeric version is accepted.
        Assert.Matches("^Version \d+\.\d+\.\d+\.\d+$", version)
        Assert.Equal(0, leftOpen)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowAndRemovesTheScriptAndBatchButKeepsTheLog()
        Start()
        ' Each file is created empty, only so that Exit has something to remove.
        For Each name In {"beltano.bat", "asiftps.txt", "beltano.log"}
            File.WriteAllText(Path.Combine(ach, name), "")
        Next

        Click(form.ExitToolStripMenuItem)

        Assert.False(form.Visible)
        Assert.Equal({"beltano.log"}, Directory.GetFiles(ach).Select(AddressOf Path.GetFileName))
    End Sub

    <Theory>
    <InlineData("ButtonPR", "u3achdir/", "PR", "ACHPRDAT.TXT")>
    <InlineData("ButtonAR", "achdir/", "AR", "ACHARDAT.TXT")>
    <InlineData("ButtonGR", "achdir/", "GR", "ACHGRDAT.TXT")>
    <InlineData("ButtonAPFiles", "u2achdir/", "AP", "ACHAPDAT.TXT")>
    <InlineData("ButtonPrenote", "achdir", "Prenote", "ACAPRE.TXT")>
    Public Sub DailyFilesFetchTheFixedFileFromTheDataiASPHostFolder(button As String, hostFolder As String, folder As String, fileName As String)
        Start("Payroll", "AR", "Grain", "AP", "PRE")
        ' DataiASP is set after Start yet still appears in the path, so the daily transfers read
        ' it when they run. With IASP1 and ButtonGR, the cd line is
        ' "/IASP1/alderia/proddata/PRODLIB/achdir/", while the tests that leave it unset start at
        ' "/alderia".
        settings.DataiASP = "IASP1"

        Click(form.Controls(button))

        Assert.Equal(Expected("/IASP1/alderia/proddata/PRODLIB/" & hostFolder, folder, "mget " & fileName), Script())
        ' TrimEnd drops the trailing line break, so only the command itself is compared: ftp runs
        ' the script and writes its output to the log.
        Assert.Equal($"ftp -s:""{profile}\ACH\asiftps.txt"" >""{profile}\ACH\beltano.log""", File.ReadAllText(Path.Combine(ach, "beltano.bat")).TrimEnd())
    End Sub

    <Fact>
    Public Sub ExtraFilesFetchTheFilesOfThePickedDateAndCancelTransfersNothing()
        Start("Payroll")
        ' Cancelling leaves no box to close, so written stays Nothing, which shows that no script
        ' was written.
        Click(form.ButtonPRExtra, Sub(dialog) DirectCast(dialog, DatePick).ButtonCancel.PerformClick())
        Assert.Null(written)

        ' The picked day, written as yyyyMMdd, becomes the mget pattern.
        Click(form.ButtonPRExtra, PickDate(New Date(2026, 12, 15)))

        Assert.Equal(Expected("/alderia/proddata/PRODLIB/u3achdir/", "PR", "mget 20261215*"), Script())
    End Sub

    <Fact>
    Public Sub MrFilesFetchThenDeleteThePrefixedFilesOfThePickedMonth()
        Start("MR", "Payroll")
        ' The MR pattern is the prefix followed by the two-digit year and month of the picked day,
        ' then *, as in P2612*. The same pattern is fetched and then deleted.
        settings.Prefix = "P"
        Dim monthOnly, wholeDate As Boolean
        Click(form.ButtonMR,
              Sub(dialog)
                  With DirectCast(dialog, DatePick).DateTimePicker1
                      ' The format is read before answering, because DatePick_Load has already set
                      ' it up for a month.
                      monthOnly = .Format = DateTimePickerFormat.Custom AndAlso .CustomFormat = "MMMM yyyy"
                  End With
                  PickDate(New Date(2026, 12, 15))(dialog)
              End Sub)

        Assert.True(monthOnly)
        Assert.Equal(Expected("/alderia/proddata/PRODLIB/u3achdir/", "MR", "mget P2612*", "mdel P2612*"), Script())

        ' The next date-picked transfer asks for a whole date again.
        Click(form.ButtonPRExtra,
              Sub(dialog)
                  wholeDate = DirectCast(dialog, DatePick).DateTimePicker1.Format = DateTimePickerFormat.Long
                  PickDate(New Date(2026, 12, 15))(dialog)
              End Sub)
        Assert.True(wholeDate)
    End Sub

    <Theory>
    <InlineData("ButtonStubs", "u3achdir/emstub", "PR\Email")>
    <InlineData("ButtonAPStubs", "u2achdir/apstub", "AP")>
    Public Sub StubsFetchThePdfsThenDeleteThemOnTheHost(button As String, hostFolder As String, folder As String)
        Start("Email")

        Click(form.Controls(button))

        ' Both mdel patterns are expected, one in lower case and one in upper case.
        Assert.Equal(Expected("/alderia/proddata/PRODLIB/" & hostFolder, folder, "mget *.pdf", "mdel *pdf", "mdel *PDF"), Script())
    End Sub

    <Fact>
    Public Sub PositivePayFetchesTheChecksOfThePickedDateAndCoBankGivesThemTxt()
        Start("PositivePay", "CoBank")
        ' No file ever arrives, because the transfer cannot run ftp here, so this stands in for
        ' the download. The renaming is checked on it.
        File.WriteAllText(Path.Combine(ach, "PositivePay", "APCK20261215"), "")

        Click(form.ButtonPosPay, PickDate(New Date(2026, 12, 15)))

        Assert.Equal(Expected("/alderia/proddata/PRODLIB/", "PositivePay", "mget APCK20261215*"), Script())
        Assert.Equal({"APCK20261215.txt"}, Directory.GetFiles(Path.Combine(ach, "PositivePay")).Select(AddressOf Path.GetFileName))
    End Sub

    <Fact>
    Public Sub SendAttachmentPutsEachPickedFileFromItsFolderAndCancelSendsNothing()
        Start("Payroll")
        ' The picker is cancelled, and the one box left unanswered afterwards is closed and
        ' counted.
        Dim noFileBoxes = Click(form.ButtonSendAttachment, Sub(dialog) dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick())
        Assert.Equal(1, noFileBoxes)
        Assert.Null(written)

        Dim folder = Directory.CreateDirectory(Path.Combine(profile, "attach")).FullName
        Dim first = Path.Combine(folder, "a.pdf"), second = Path.Combine(folder, "b.pdf")
        File.WriteAllText(first, "")
        File.WriteAllText(second, "")

        Click(form.ButtonSendAttachment, PickFiles(first, second))

        ' The attachment script cds into the attach folder on the host and has no lcd before
        ' prompt. Each file then gets its own lcd to its folder and a quoted mput of its bare
        ' name.
        Assert.Equal({"open localhost", "achuser", "secret", "cd ""/alderia/proddata/PRODLIB/attach""", "prompt",
                      $"lcd ""{folder}""", "mput ""a.pdf""", $"lcd ""{folder}""", "mput ""b.pdf""", "quit"}, Script())
    End Sub
End Class
