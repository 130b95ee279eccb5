' Runs a Windows Forms front end that pulls ACH text files and PDF stubs from a host over FTP into
' per-feature folders under the user profile's ACH folder, and pushes chosen files up to it. Each
' button handler picks a job code and, for the date-driven buttons, a string from the DatePick
' dialog. It then calls FTPFiles, which maps the code to a remote directory, a local folder and a
' file mask. FTPFiles and sendAttachment both write an ftp command script and a one-line batch
' file into the ACH folder, run the batch, wait for it, and then delete the script. LoadSettings
' must run before any transfer, because it hides buttons for disabled features and creates the
' local folders that the scripts lcd into.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Every path field below is built from this value when the form is constructed, so later
    ''' changes to the environment are not seen during the run.
    ''' </summary>
    Dim userprofile As String = Environ("USERPROFILE")
    Dim sInitPath As String = userprofile & "\ACH"
    Dim sPR As String = String.Format("{0}\PR", sInitPath)
    Dim sGR As String = String.Format("{0}\GR", sInitPath)
    Dim sAR As String = String.Format("{0}\AR", sInitPath)
    Dim sMR As String = String.Format("{0}\MR", sInitPath)
    ''' <summary>
    ''' The Email folder is nested under the payroll folder rather than the ACH root, giving
    ''' ACH\PR\Email.
    ''' </summary>
    Dim sEmail As String = String.Format("{0}\Email", sPR)
    Dim sAP As String = String.Format("{0}\AP", sInitPath)
    Dim sPRE As String = String.Format("{0}\Prenote", sInitPath)
    Dim sPosPay As String = String.Format("{0}\PositivePay", sInitPath)

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem1.Click
        AboutBox.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupToolStripMenuItem.Click
        With Setup
            .ShowDialog()
            ' Settings are reapplied only when Setup closes with OK, which refreshes button
            ' visibility and creates folders for any newly enabled features.
            If .DialogResult = Windows.Forms.DialogResult.OK Then LoadSettings()
        End With
    End Sub

    Private Sub ButtonAR_Click(sender As Object, e As EventArgs) Handles ButtonAR.Click
        FTPFiles("AR", False)
    End Sub

    Private Sub ButtonAPExtra_Click(sender As Object, e As EventArgs) Handles ButtonAPExtra.Click
        Dim AcDt As String = Nothing
        Dim AcYr As String = Nothing
        With DatePick
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                AcDt = .DT
            Else
                Exit Sub
            End If
            ' Cancel returns with no transfer. On OK, only the first eight characters of DT are
            ' kept, so DT must be at least eight characters long or Substring throws here with no
            ' handler around it.
            AcDt = AcDt.Substring(0, 8)
        End With

        ' Because sDt is no longer "0", FTPFiles uses the mask sDt* and fetches every file in the
        ' host's u2achdir whose name starts with those eight characters, instead of the fixed
        ' ACHAPDAT.TXT.
        FTPFiles("AP", True, AcDt, AcYr)
    End Sub

    Private Sub ButtonAPFiles_Click(sender As Object, e As EventArgs) Handles ButtonAPFiles.Click
        FTPFiles("AP", False)
    End Sub

    Private Sub ButtonAPStubs_Click(sender As Object, e As EventArgs) Handles ButtonAPStubs.Click
        FTPFiles("APStubs", False)
    End Sub

    Private Sub ButtonGR_Click(sender As Object, e As EventArgs) Handles ButtonGR.Click
        FTPFiles("GR", False)
    End Sub

    Private Sub ButtonMR_Click(sender As Object, e As EventArgs) Handles ButtonMR.Click
        Dim AcDt As String = Nothing
        Dim AcYr As String = Nothing

        With DatePick
            ' This is the only handler that sets the dialog's MR flag, and nothing in this form
            ' clears it afterwards.
            .MR = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                AcDt = .DT
            Else
                Exit Sub
            End If
            ' AcDt keeps characters three to six of DT, and AcYr is then the first of those, which
            ' is DT's third character. For example, DT "abcdefgh" gives AcDt "cdef" and AcYr "c".
            ' DT needs at least six characters.
            AcDt = AcDt.Substring(2, 4)
            AcYr = AcDt.Substring(0, 1)
        End With

        ' For MR, the download mask is Prefix, then AcDt, then *, and FTPFiles deletes that same
        ' mask on the host once mget has run.
        FTPFiles("MR", True, AcDt, AcYr)
    End Sub

    Private Sub ButtonPR_Click(sender As Object, e As EventArgs) Handles ButtonPR.Click
        FTPFiles("PR", False)
    End Sub

    Private Sub ButtonPrenote_Click(sender As Object, e As EventArgs) Handles ButtonPrenote.Click
        FTPFiles("PRE", False)
    End Sub

    Private Sub ButtonARExtra_Click(sender As Object, e As EventArgs) Handles ButtonARExtra.Click
        Dim AcDt As String = Nothing
        Dim AcYr As String = Nothing

        With DatePick
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                AcDt = .DT
            Else
                Exit Sub
            End If
            AcDt = AcDt.Substring(0, 8)
        End With

        FTPFiles("AR", True, AcDt, AcYr)
    End Sub

    Private Sub ButtonGRExtra_Click(sender As Object, e As EventArgs) Handles ButtonGRExtra.Click
        Dim AcDt As String = Nothing
        Dim AcYr As String = Nothing

        With DatePick
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                AcDt = .DT
            Else
                Exit Sub
            End If
            AcDt = AcDt.Substring(0, 8)
        End With

        FTPFiles("GR", True, AcDt, AcYr)
    End Sub

    Private Sub ButtonPRExtra_Click(sender As Object, e As EventArgs) Handles ButtonPRExtra.Click
        Dim AcDt As String = Nothing
        Dim AcYr As String = Nothing

        With DatePick
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                AcDt = .DT
            Else
                Exit Sub
            End If
            AcDt = AcDt.Substring(0, 8)
        End With

        FTPFiles("PR", True, AcDt, AcYr)
    End Sub

    Private Sub ButtonStubs_Click(sender As Object, e As EventArgs) Handles ButtonStubs.Click
        ' The Email job downloads every PDF from the emstub folder and then removes them from the
        ' host.
        FTPFiles("Email", False)
    End Sub

    Private Sub ButtonSendAttachment_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSendAttachment.Click
        sendAttachment()
    End Sub

    Private Sub ButtonPosPay_Click(sender As Object, e As EventArgs) Handles ButtonPosPay.Click
        Dim AcDt As String = Nothing
        Dim AcYr As String = Nothing

        With DatePick
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                AcDt = .DT
            Else
                Exit Sub
            End If
            AcDt = AcDt.Substring(0, 8)
        End With

        ' Positive Pay fetches APCK followed by the eight chosen characters, from the library root
        ' rather than from an achdir folder.
        FTPFiles("PP", True, AcDt, AcYr)
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Each transfer deletes only its script and leaves the batch file in place. Closing the
        ' form removes the batch file, along with any script that a run failed to delete.
        If File.Exists(String.Format("{0}\beltano.bat", sInitPath)) Then
            File.Delete(String.Format("{0}\beltano.bat", sInitPath))
        End If
        If File.Exists(String.Format("{0}\asiftps.txt", sInitPath)) Then
            File.Delete(String.Format("{0}\asiftps.txt", sInitPath))
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadSettings()
    End Sub

    ''' <summary>
    ''' The ACH root is always created. Subfolders are created only for the features enabled in
    ''' settings, and CreateDirectory also builds missing parents, so Email creates PR too. Email
    ''' also creates AP, where its AP stubs go.
    ''' </summary>
    Private Sub CreatePaths()
        Try
            If Not Directory.Exists(sInitPath) Then Directory.CreateDirectory(sInitPath)

            If My.Settings.Payroll Then
                If Not Directory.Exists(sPR) Then Directory.CreateDirectory(sPR)
            End If
            If My.Settings.AR Then
                If Not Directory.Exists(sAR) Then Directory.CreateDirectory(sAR)
            End If
            If My.Settings.Grain Then
                If Not Directory.Exists(sGR) Then Directory.CreateDirectory(sGR)
            End If
            If My.Settings.MR Then
                If Not Directory.Exists(sMR) Then Directory.CreateDirectory(sMR)
            End If
            If My.Settings.Email Then
                If Not Directory.Exists(sEmail) Then Directory.CreateDirectory(sEmail)
            End If
            If My.Settings.AP Or My.Settings.Email Then
                If Not Directory.Exists(sAP) Then Directory.CreateDirectory(sAP)
            End If
            If My.Settings.PRE Then
                If Not Directory.Exists(sPRE) Then Directory.CreateDirectory(sPRE)
            End If

            If My.Settings.PositivePay Then
                If Not Directory.Exists(sPosPay) Then Directory.CreateDirectory(sPosPay)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' proc selects the remote directory, the local folder and the mask. An sDt of "0", the
    ''' default, selects a fixed file name, and any other value becomes a name prefix. Every caller
    ''' here passes one of the eight handled codes, so spath, FilePath and FileName are assigned
    ''' before the script is written.
    ''' </summary>
    Private Sub FTPFiles(ByVal proc As String, ByVal extra As Boolean, Optional ByVal sDt As String = "0", Optional ByVal sYr As String = "0")
        Dim spath As String
        Dim FilePath As String
        Dim FileName As String

        Try
            Dim bAltPath As Boolean = False
            'dial into pc400 and pull down files
            With My.Settings

                Select Case proc
                    Case "PR"
                        spath = String.Format("/alderia/proddata/{0}/u3achdir/", .DataLib)
                        ' When DataiASP is set it becomes the first path segment, e.g. "ASP1"
                        ' gives /ASP1/alderia/proddata/LIB/u3achdir/.
                        If .DataiASP <> "" Then spath = String.Format("/{0}{1}", .DataiASP, spath)

                        FilePath = sPR

                        ' With the default sDt, the fixed file ACHPRDAT.TXT is fetched. With sDt
                        ' "abcdefgh", the mask becomes abcdefgh*. The AR, GR and AP cases follow
                        ' the same pattern.
                        If sDt = "0" Then
                            FileName = "ACHPRDAT.TXT"
                        Else
                            FileName = String.Format("{0}*", sDt)
                        End If

                    Case "AR"
                        spath = String.Format("/alderia/proddata/{0}/achdir/", .DataLib)
                        If .DataiASP <> "" Then spath = String.Format("/{0}{1}", .DataiASP, spath)

                        FilePath = sAR

                        If sDt = "0" Then
                            FileName = "ACHARDAT.TXT"
                        Else
                            FileName = String.Format("{0}*", sDt)
                        End If

                    Case "GR"
                        spath = String.Format("/alderia/proddata/{0}/achdir/", .DataLib)
                        If .DataiASP <> "" Then spath = String.Format("/{0}{1}", .DataiASP, spath)

                        FilePath = sGR

                        If sDt = "0" Then
                            FileName = "ACHGRDAT.TXT"
                        Else
                            FileName = String.Format("{0}*", sDt)
                        End If

                    Case "MR"
                        ' bAltPath is set only here. It adds an mdel for the downloaded mask, so
                        ' MR files are removed from the host after the download.
                        bAltPath = True
                        spath = String.Format("/alderia/proddata/{0}/u3achdir/", .DataLib)
                        If .DataiASP <> "" Then spath = String.Format("/{0}{1}", .DataiASP, spath)

                        FilePath = sMR
                        FileName = String.Format("{0}{1}*", .Prefix, sDt)

                    Case "Email"
                        ' The Email and APStubs jobs fetch every PDF. Their remote folders, emstub
                        ' and apstub, sit under different parents: u3achdir and u2achdir.
                        spath = String.Format("/alderia/proddata/{0}/u3achdir/emstub", .DataLib)
                        If .DataiASP <> "" Then spath = String.Format("/{0}{1}", .DataiASP, spath)

                        FilePath = sEmail
                        FileName = "*.pdf"

                    Case "APStubs"
                        spath = String.Format("/alderia/proddata/{0}/u2achdir/apstub", .DataLib)
                        If .DataiASP <> "" Then spath = String.Format("/{0}{1}", .DataiASP, spath)

                        FilePath = sAP
                        FileName = "*.pdf"

                    Case "PRE"
                        spath = String.Format("/alderia/proddata/{0}/achdir", .DataLib)
                        If .DataiASP <> "" Then spath = String.Format("/{0}{1}", .DataiASP, spath)

                        FilePath = sPRE
                        FileName = "ACAPRE.TXT"

                    Case "AP"
                        spath = String.Format("/alderia/proddata/{0}/u2achdir/", .DataLib)
                        If .DataiASP <> "" Then spath = String.Format("/{0}{1}", .DataiASP, spath)

                        FilePath = sAP
                        If sDt = "0" Then
                            FileName = "ACHAPDAT.TXT"
                        Else
                            FileName = String.Format("{0}*", sDt)
                        End If

                    Case "PP"
                        spath = String.Format("/alderia/proddata/{0}/", .DataLib)
                        If .DataiASP <> "" Then spath = String.Format("/{0}{1}", .DataiASP, spath)

                        FilePath = sPosPay
                        FileName = String.Format("APCK{0}*", sDt)

                End Select

                Dim sw As StreamWriter
                ' False overwrites any earlier script. The Windows ftp client run with -s reads
                ' one command per line, so open connects and the next two lines answer the user
                ' and password prompts.
                sw = New StreamWriter(String.Format("{0}\asiftps.txt", sInitPath), False)
                With sw
                    .WriteLine(String.Format("open {0}", My.Settings.System))
                    .WriteLine(My.Settings.User)
                    .WriteLine(My.Settings.Password)

                    .WriteLine(String.Format("cd ""{0}""", spath))
                    .WriteLine(String.Format("lcd ""{0}""", FilePath))
                    ' prompt turns interactive prompting off, so mget and mdel act on every
                    ' matching file without asking about each one.
                    .WriteLine("prompt")
                    .WriteLine(String.Format("mget {0}", FileName))
                    If bAltPath Then
                        .WriteLine(String.Format("mdel {0}{1}*", My.Settings.Prefix, sDt))
                    End If
                    ' These mdel lines come after mget in the same session, so host copies are
                    ' removed only after the download command has run. The two masks cover
                    ' lower-case and upper-case extensions.
                    If proc = "Email" Or proc = "APStubs" Then
                        .WriteLine("mdel *pdf")
                        .WriteLine("mdel *PDF")
                    End If
                    .WriteLine("quit")

                    .Flush()
                    .Close()
                End With
                sw = Nothing

                ' The > redirection truncates the log on each run, so it holds only the output of
                ' the latest transfer.
                Dim spath_log As String = String.Format("""{0}\beltano.log""", sInitPath)
                sw = New StreamWriter(String.Format("{0}\beltano.bat", sInitPath), False)
                With sw
                    ' The ftp output is sent to beltano.log in the ACH folder, and both quoted
                    ' paths allow spaces in the profile path.
                    .WriteLine(String.Format("ftp -s:{0} >{1}", String.Format("""{0}\asiftps.txt""", sInitPath), spath_log))

                    .Flush()
                    .Close()
                End With
                sw = Nothing

                ' WaitForExit blocks the UI thread until ftp ends. This keeps the Finally block
                ' from deleting the script before ftp has read it.
                Dim p As New Process
                With p
                    .StartInfo.FileName = String.Format("""{0}\beltano.bat""", sInitPath)
                    .StartInfo.CreateNoWindow = True
                    .Start()
                    .WaitForExit()
                End With


            End With

        Catch ex As Exception
            ' Any failure, such as a missing folder for StreamWriter, is shown as a message, and
            ' the Finally block still runs.
            MsgBox(ex.ToString)
        Finally
            ' The script holds the host user and password, so it is removed once ftp is done.
            If File.Exists(String.Format("{0}\asiftps.txt", sInitPath)) Then File.Delete(String.Format("{0}\asiftps.txt", sInitPath))
            'rename Positive Pay files if CoBank
            If My.Settings.CoBank Then
                ' This runs in Finally, so it happens after failed transfers as well as successful
                ' ones.
                renameFiles()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Each feature setting toggles its buttons. AP stubs follow Email rather than AP, and MR has
    ''' no extra button. CreatePaths then makes sure every enabled feature's folder exists.
    ''' </summary>
    Private Sub LoadSettings()
        With My.Settings
            ButtonPR.Visible = .Payroll
            ButtonPRExtra.Visible = .Payroll
            ButtonAR.Visible = .AR
            ButtonARExtra.Visible = .AR
            ButtonGR.Visible = .Grain
            ButtonGRExtra.Visible = .Grain
            ButtonMR.Visible = .MR
            ButtonStubs.Visible = .Email
            ButtonAPStubs.Visible = .Email
            ButtonPrenote.Visible = .PRE
            ButtonAPFiles.Visible = .AP
            ButtonAPExtra.Visible = .AP
            ButtonPosPay.Visible = .PositivePay

            ' The send attachment button follows the Payroll setting rather than a setting of its
            ' own.
            ButtonSendAttachment.Visible = .Payroll
        End With
        CreatePaths()
    End Sub

    'add a .txt extension to files without an extension in the Positive Pay folder
    Private Sub renameFiles()
        Try
            ' GetFiles lists only the top level of the Positive Pay folder. Any exception, such as
            ' a missing folder or a target name that already exists, stops the loop at that file
            ' and shows a message.
            Dim sFiles As String() = IO.Directory.GetFiles(sPosPay)
            Dim i As String
            Dim sIdent As String = ".txt"
            Dim fi As FileInfo
            For Each i In sFiles
                fi = New FileInfo(i)
                If fi.Extension = "" Then
                    ' RenameFile takes a bare new name rather than a path, so the old name plus
                    ' .txt is passed. For example, APCK123 becomes APCK123.txt in the same folder.
                    My.Computer.FileSystem.RenameFile(i, Path.GetFileName(i) + sIdent)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub sendAttachment()
        Dim FilePath As String
        Dim spath As String

        Try

            Dim fileDialog As New OpenFileDialog()
            ' Uploads go to the attach folder of the same library, with the same optional leading
            ' DataiASP segment as the download paths.
            spath = String.Format("/alderia/proddata/{0}/attach", My.Settings.DataLib)
            If My.Settings.DataiASP <> "" Then spath = String.Format("/{0}{1}", My.Settings.DataiASP, spath)

            Dim filenames As String()
            With fileDialog
                .Multiselect = True
                ' Cancel ends with a message before any script is written, so the Finally block
                ' finds no script to delete.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If IsNothing(.FileNames) Then
                        MsgBox("No file selected.")
                        Exit Sub
                    Else
                        filenames = .FileNames
                    End If
                Else
                    MsgBox("No file selected.")
                    Exit Sub
                End If

            End With

            Dim sw As StreamWriter
            sw = New StreamWriter(String.Format("{0}\asiftps.txt", sInitPath), False)
            With sw
                .WriteLine(String.Format("open {0}", My.Settings.System))
                .WriteLine(My.Settings.User)
                .WriteLine(My.Settings.Password)

                .WriteLine(String.Format("cd ""{0}""", spath))
                .WriteLine("prompt")
                ' Each selected file gets its own lcd and mput, and both are quoted so that names
                ' and folders with spaces stay whole. A folder ending in a comma loses it first,
                ' so C:\in, becomes C:\in.
                For Each i As String In filenames
                    FilePath = IO.Path.GetDirectoryName(i)
                    If FilePath.EndsWith(",") Then FilePath = FilePath.Substring(0, FilePath.Length - 1)
                    .WriteLine(String.Format("lcd ""{0}""", FilePath))
                    .WriteLine(String.Format("mput ""{0}""", IO.Path.GetFileName(i)))
                Next
                .WriteLine("quit")

                .Flush()
                .Close()
            End With
            sw = Nothing

            Dim spath_log As String = String.Format("""{0}\beltano.log""", sInitPath)
            sw = New StreamWriter(String.Format("{0}\beltano.bat", sInitPath), False)
            With sw
                ' This is the same batch line as in FTPFiles: ftp reads the script and writes its
                ' output to the log, which is overwritten each time.
                .WriteLine(String.Format("ftp -s:{0} >{1}", String.Format("""{0}\asiftps.txt""", sInitPath), spath_log))

                .Flush()
                .Close()
            End With
            sw = Nothing

            Dim p As New Process
            With p
                .StartInfo.FileName = String.Format("""{0}\beltano.bat""", sInitPath)
                .StartInfo.CreateNoWindow = True
                .Start()
                ' As in FTPFiles, waiting here lets ftp finish reading the script before the
                ' Finally block deletes it.
                .WaitForExit()
            End With

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' The script holds the host user and password, so it is removed once ftp is done.
            If File.Exists(String.Format("{0}\asiftps.txt", sInitPath)) Then File.Delete(String.Format("{0}\asiftps.txt", sInitPath))
            'rename Positive Pay files if CoBank
            If My.Settings.CoBank Then
                renameFiles()
            End If
        End Try

    End Sub


End Class
