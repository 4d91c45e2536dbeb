' The main MDI window of the instrument and the owner of its menu. On load it picks the data
' folders for the platform and chooses the menu language, which also fills the Systemmeldung
' message and file-filter table; it then checks the stored licence to set complexity, loads skin
' images and shows the Devicepattern and Delawarr child forms. The shared Treatments table, whose
' rows count from 1 and whose 16 columns are indexed 0 to 15, moves between memory and disk in
' four forms: binary .trm status files, comma-separated treatment files, .out transfer files and
' an autosave. Every file handler here works through VB file number 1 and closes it again, so only
' one of them can have a file open at a time. Closing the window and choosing Exit both go through
' shutdown_routine, which saves the settings before the autosave.
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Devicepattern, Delawarr and the windows from ShowNewForm are made MDI children of this form.
''' </summary>
Public Class Radionics
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Count of windows opened by ShowNewForm, used only for their titles; it only grows, so a
    ''' number is not reused after its window closes.
    ''' </summary>
    Private m_ChildFormNumber As Integer

    ''' <summary>
    ''' Win32 FindWindow; AnalysisChartToolStripMenuItem_Click passes a null class name so that only
    ''' the window title is matched, and a zero handle comes back when no window has that title.
    ''' </summary>
    Declare Function FindWindow Lib "user32.dll" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    ''' <summary>
    ''' Win32 SetFocus, declared under the name SetFocusAPI; it is handed whatever FindWindow
    ''' returned.
    ''' </summary>
    Declare Function SetFocusAPI Lib "user32.dll" Alias "SetFocus" (ByVal hWnd As IntPtr) As IntPtr   'http://www.vbforums.com/showthread.php?t=499417
    ''' <summary>
    ''' Creates a plain, empty Form as an MDI child of this window and shows it with a numbered
    ''' title.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs)
        ' Create a new instance of the form to be created.
        Dim ChildForm As New System.Windows.Forms.Form
        ' Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ' Incremented before it is used, so the first window is titled with 1, the second with 2.
        m_ChildFormNumber += 1
        ChildForm.Text = "Fenster " & m_ChildFormNumber
        ChildForm.Show()
    End Sub

    ''' <summary>
    ''' Loads a binary status file chosen by the user into Treatments, the counterpart of
    ''' SaveInstrumentStatusToolStripMenuItem_Click. Treatmentspfad and Systemmeldung must already
    ''' have been set by Radionics_Load and set_language_radionics.
    ''' </summary>
    Public Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs) Handles LoadInstrumentStatusToolStripMenuItem.Click
        Dim OpenFileDialog1 As New OpenFileDialog

        Dim Dateiname As String
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        OpenFileDialog1.InitialDirectory = Treatmentspfad
        ' Systemmeldung(2) is a dialog filter in "text|pattern|text|pattern" form, filled per
        ' language by set_language_radionics.
        OpenFileDialog1.Filter = Systemmeldung(2)

        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dateiname = OpenFileDialog1.FileName
            ' Binary mode is the mode FileGetObject and FilePutObject work with. File number 1 is
            ' shared with every other file handler here.
            FileOpen(1, Dateiname, OpenMode.Binary)
            '' additions to old treatment files  
            ' Read into a table of its own, so that a file that is not a status file leaves the
            ' current table as it is.
            Dim loaded(10000, 15) As String
            Try
                ' FileGetObject fills an array of the given shape, 10001 rows by 16 columns, the
                ' same shape that ReDim gives Treatments in the CSV loader; a read that throws
                ' shows Systemmeldung(1).
                FileGetObject(1, loaded)
                ' Treatments now refers to the array just read.
                Treatments = loaded
            Catch
                MsgBox(Systemmeldung(1), , "Error")
            End Try
            ' Reached after both the success path and the error path, so file 1 is free again for
            ' the next handler.
            FileClose(1)
        End If

    End Sub

    ''' <summary>
    ''' Writes the whole Treatments table to a binary .trm file with FilePutObject; OpenFile reads
    ''' it back.
    ''' </summary>
    Private Sub SaveInstrumentStatusToolStripMenuItem_Click(ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles SaveInstrumentStatusToolStripMenuItem.Click

        Dim OpenFileDialog1 As New SaveFileDialog
        Dim Dateiname As String

        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.InitialDirectory = Treatmentspfad
        OpenFileDialog1.Filter = Systemmeldung(4)

        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dateiname = OpenFileDialog1.FileName
            ' Mid from position Len - 3 for four characters takes the last four characters. For
            ' "C:\Treatments\week" they are "week", so ".trm" is appended to give
            ' "C:\Treatments\week.trm"; "plan.trm" is left as it is.
            If Mid(Dateiname, Len(Dateiname) - 3, 4) <> ".trm" Then Dateiname = Dateiname + ".trm"
            Try
                FileOpen(1, Dateiname, OpenMode.Binary)
                FilePutObject(1, Treatments)
            Catch
                MsgBox(Systemmeldung(3), , "Error")
            End Try
            FileClose(1)
        End If

    End Sub

    ''' <summary>
    ''' Saves Treatments to Autosave.trm in Bilderpfad without asking. shutdown_routine calls it on
    ''' every confirmed exit and on a restart. Errors are reported but not rethrown, so the exit
    ''' goes on.
    ''' </summary>
    Public Sub Autosave()

        Try
            Dim Dateiname As String
            Dateiname = Bilderpfad & "Autosave.trm"
            Try
                ' The previous autosave is removed first, so the binary write starts on a new file
                ' rather than on the bytes of the old one. A failed delete, for example when no
                ' autosave exists yet, is ignored by the empty Catch.
                My.Computer.FileSystem.DeleteFile(Bilderpfad & "Autosave.trm")
            Catch ex As Exception
            End Try
            FileOpen(1, Dateiname, OpenMode.Binary)
            FilePutObject(1, Treatments)

        Catch
            MsgBox("Autosave failed !", MsgBoxStyle.Exclamation, "Error")
        End Try
        ' Outside the Try, so file 1 is closed after a failure as well.
        FileClose(1)
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs)
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The four layout handlers below only rearrange the MDI child windows; they change no data.
    ''' </summary>
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next

    End Sub

    ''' <summary>
    ''' Startup order matters: folders come first, then settings and language, then the licence
    ''' check, then images built from Skinpfad and Knobpfad, and only then the child forms that use
    ''' them.
    ''' </summary>
    Private Sub Radionics_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        ' Mono's System renderer draws no check marks, so it keeps its own renderer there.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then ToolStripManager.RenderMode = ToolStripManagerRenderMode.System
        Icon = My.Resources.Instrument_small

        ' Each folder string ends in a separator, so callers append a bare file name, for example
        ' Skinpfad & "ivory.jpg".
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            Homepfad = "C:"
            schaltzeichenpfad = Homepfad & "\Virtual_Radionic_Instrument\Picture\Devicepattern\"
            Bilderpfad = Homepfad & "\Virtual_Radionic_Instrument\Picture\"
            Knobpfad = Homepfad & "\Virtual_Radionic_Instrument\Picture\Knobs\"
            Skinpfad = Homepfad & "\Virtual_Radionic_Instrument\Picture\Skin_Default\"
            Manualpfad = Homepfad & "\Virtual_Radionic_Instrument\Manuals\"
            Patientspfad = Homepfad & "\Virtual_Radionic_Instrument\Patients\"
            Treatmentspfad = Homepfad & "\Virtual_Radionic_Instrument\Treatments\"
            Manualpfad = Homepfad & "\Virtual_Radionic_Instrument\Manuals\"
            Sanjeevinipfad = Homepfad & "\Virtual_Radionic_Instrument\Picture\Sanjeevini\"

        Else
            ' HOME gives the user's home folder. If it is not set, Nothing joined with a string
            ' yields the string alone, so the folders become "/Virtual_Radionic_Instrument/...".
            Homepfad = Environment.GetEnvironmentVariable("HOME")
            schaltzeichenpfad = Homepfad & "/Virtual_Radionic_Instrument/Picture/Devicepattern/"
            Bilderpfad = Homepfad & "/Virtual_Radionic_Instrument/Picture/"
            Knobpfad = Homepfad & "/Virtual_Radionic_Instrument/Picture/Knobs/"
            Skinpfad = Homepfad & "/Virtual_Radionic_Instrument/Picture/Skin_Default/"
            Manualpfad = Homepfad & "/Virtual_Radionic_Instrument/Manuals/"
            Patientspfad = Homepfad & "/Virtual_Radionic_Instrument/Patients/"
            Treatmentspfad = Homepfad & "/Virtual_Radionic_Instrument/Treatments/"
            Manualpfad = Homepfad & "/Virtual_Radionic_Instrument/Manuals/"
            Sanjeevinipfad = Homepfad & "/Virtual_Radionic_Instrument/Picture/Sanjeevini/"
        End If

        ' A FirstRun earlier than 1910 marks a first start. Only then does the UI culture choose
        ' the language: "de" gives "deutsch", "fr" gives "francais", and a code outside the five
        ' listed keeps whatever Language already holds.
        If My.Settings.FirstRun < #1/1/1910# Then
            Dim currentClass As String = My.Computer.Info.InstalledUICulture.TwoLetterISOLanguageName
            If currentClass = "en" Then My.Settings.Language = "english"
            If currentClass = "de" Then My.Settings.Language = "deutsch"
            If currentClass = "es" Then My.Settings.Language = "espanol"
            If currentClass = "fr" Then My.Settings.Language = "francais"
            If currentClass = "it" Then My.Settings.Language = "italian"
        End If

        ' Restored here and written back to the settings in shutdown_routine.
        treatmentscounter = My.Settings.treatmentscounter
        ' Stamped after the language choice above, so that choice is made once and later starts
        ' keep the user's setting.
        If My.Settings.FirstRun < #1/1/1910# Then My.Settings.FirstRun = Date.Now

        ' Written back by shutdown_routine and by OptionMenuItem_Click.
        Me.WindowState = My.Settings.Windowsize
        ' language and Sanjeevini_on must be set before set_language_radionics, which names the
        ' advanced items only when Sanjeevini_on is set. The licence check comes after it, so
        ' Systemmeldung is already filled by then.
        Sanjeevini_on = False
        If My.Settings.advanced = True Then Sanjeevini_on = True
        language = My.Settings.Language
        set_language_radionics()
        ' CheckLisence also assigns complexity itself; both give the same level, 0 to 3, with 0
        ' for the trial.
        complexity = CheckLisence(My.Settings.Licencenumber, My.Settings.Name)

        ' These four are loaded as images now; the entries below stay file paths for the forms
        ' that load them later.
        Backleather = Image.FromFile(Skinpfad & "backleather.jpg")
        Backwood = Image.FromFile(Skinpfad & "backwood.jpg")
        BackIvory = Image.FromFile(Skinpfad & "ivory.jpg")
        wittnesplatte = Image.FromFile(Skinpfad & "witnessplate.jpg")
        D00 = Knobpfad & "D00.gif"
        R00 = Knobpfad & "R00.gif"
        logogold = Skinpfad & "logogold.gif"
        potentizer_LED_off = Skinpfad & "potentizer_led_off.gif"
        potentizer_LED_on = Skinpfad & "potentizer_led_on.gif"
        potentizer_Lock_off = Skinpfad & "potentizer_lock_off.gif"
        potentizer_lock_on = Skinpfad & "potentizer_lock_on.gif"
        violetflash_out = Skinpfad & "violetflash_out.gif"
        violetflash_on = Skinpfad & "violetflash_on.gif"

        ' The leather skin fills the menu bar.
        MenuStrip.BackgroundImage = Backleather
        ' Devicepattern is shown first and Delawarr last, so Delawarr, the front panel, ends up in
        ' front. The Front-panel and Interior menu items switch between the two with BringToFront.
        Devicepattern.MdiParent = Me
        Devicepattern.Show()
        Delawarr.MdiParent = Me
        Devicepattern.Show()
        Delawarr.Show()
        ' Refresh repaints Delawarr at once instead of waiting for the next paint message.
        Delawarr.Refresh()
        Me.Text = "The Virtual Radionic Instrument - " & My.Settings.Name

        ' Read_Sanjeevini fills the SSC table only when the advanced setting is on; otherwise the
        ' advanced menu items and their separators are hidden and their texts cleared.
        If Sanjeevini_on = True Then
            Read_Sanjeevini()
        Else
            AutoloadTreatmentsFromSheetsToolStripMenuItem.Visible = False
            ToolStripSeparator15.Visible = False
            ToolStripSeparator10.Visible = False
            SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Visible = False
            LoadTreatmentsFromUSBToolStripMenuItem.Visible = False
            AutoloadTreatmentsFromSheetsToolStripMenuItem.Visible = False
            ToolStripSeparator16.Visible = False
            ToolStripSeparator17.Visible = False
            MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Visible = False
            SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Text = ""
            LoadTreatmentsFromUSBToolStripMenuItem.Text = ""
            MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Text = ""
            AutoloadTreatmentsFromSheetsToolStripMenuItem.Text = ""
            UnmarkAllTreatmentsInSheetsToolStripMenuItem.Visible = False
            SaveTreatmentTableOnUSBToolStripMenuItem.Visible = False
            ToolStripSeparator17.Visible = False
            ToolStripSeparator16.Visible = False
            ToolStripSeparator10.Visible = False
            ToolStripSeparator15.Visible = False
            ToolStripSeparator2.Visible = False
            ToolStripSeparator19.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Handles two menu items. Managewells comes up in normal size in front of Delawarr, which is
    ''' maximized behind it.
    ''' </summary>
    Sub Call_Managewells() Handles ManageWellsToolStripMenuItem1.Click, ManageWellsToolStripMenuItem.Click
        Managewells.Show()
        Managewells.WindowState = System.Windows.Forms.FormWindowState.Normal
        Delawarr.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Managewells.BringToFront()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    ''' <summary>
    ''' German selects the German handbook; every other language, including unknown ones, opens the
    ''' English one. A missing file throws from Open_document and ends in the message below.
    ''' </summary>
    Private Sub ManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualToolStripMenuItem.Click
        Try
            If language = "english" Then
                Open_document(Manualpfad & "Virtual Radionic Instrument Handbook.pdf")
            ElseIf language = "deutsch" Then
                Open_document(Manualpfad & "Virtual Radionic Instrument Handbuch.pdf")
            Else
                Open_document(Manualpfad & "Virtual Radionic Instrument Handbook.pdf")
            End If
        Catch
            MsgBox("No Handbook found / Handbuch nicht gefunden", MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Hands a document to the desktop's opener: on Windows the program of its file type, elsewhere
    ''' xdg-open. A missing document throws, as Process.Start does.
    ''' </summary>
    Private Sub Open_document(ByVal document As String)
        ' On Windows, Process.Start with a bare document path lets the shell pick the program for
        ' the file type.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            Process.Start(document)
        Else
            ' xdg-open is started whatever the path, so this check is what makes a missing
            ' document throw here as it does on Windows.
            If Not File.Exists(document) Then Throw New FileNotFoundException(document)
            ' The quotes keep a path with spaces, such as "Virtual Radionic Instrument
            ' Handbook.pdf", as one argument to xdg-open.
            Process.Start("xdg-open", """" & document & """")
        End If
    End Sub

    ''' <summary>
    ''' Hands a prepared start, such as one with a maximized window, to the desktop's opener; xdg-open
    ''' takes the document alone.
    ''' </summary>
    Private Sub Open_document(ByVal startInfo As ProcessStartInfo)
        ' Only the file name goes to xdg-open, so settings such as WindowStyle apply on Windows
        ' only.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then Process.Start(startInfo) Else Open_document(startInfo.FileName)
    End Sub

    ''' <summary>
    ''' Sets schaltzeichenpfad and Bilderpfad to subfolders of the folder that holds the running
    ''' assembly's first module, and shows that folder in a message box.
    ''' </summary>
    Sub Test_Bilderpath()
        Dim pfad As String
        Dim modulename As [Module]
        Dim size As Integer
        Dim dir As String
        pfad = System.Windows.Forms.Application.ExecutablePath
        ' Cuts the last 22 characters off the executable path; pfad is assigned again at the end.
        pfad = Mid(pfad, 1, Len(pfad) - 22)
        modulename = Assembly.GetExecutingAssembly().GetModules()(0)
        size = modulename.Name.Length
        dir = modulename.FullyQualifiedName
        ' Removing the module's name from its full path leaves its folder. For
        ' "D:\VRI\Radionic.exe" and the name "Radionic.exe", 12 characters are removed, leaving
        ' "D:\VRI\".
        dir = dir.Remove(dir.Length - size, size)
        ' Backslash separators are used here whatever the platform.
        schaltzeichenpfad = dir & "Picture\Devicepattern\"
        Bilderpfad = dir & "Picture\"
        pfad = CStr(MsgBox(dir))
    End Sub

    ''' <summary>
    ''' Opens the analysis sheet for the current language maximized, or the RA sheet when
    ''' Studentanalysis is set. Failures on the first path are swallowed without a message.
    ''' </summary>
    Private Sub AnalysisChartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalysisChartToolStripMenuItem.Click
        Dim Winhandle As IntPtr
        Dim Winname As String
        Dim startInfo As ProcessStartInfo
        If My.Settings.Studentanalysis = False Then
            Try
                ' English, Spanish, French and Italian open the English sheet; German opens the
                ' German one.
                If language = "english" Then
                    startInfo = New ProcessStartInfo(Patientspfad & "Analysis-Document-english.ods")
                    startInfo.WindowStyle = ProcessWindowStyle.Maximized
                    Open_document(startInfo)
                ElseIf language = "deutsch" Then
                    startInfo = New ProcessStartInfo(Patientspfad & "Analyse-Dokument-deutsch.ods")
                    startInfo.WindowStyle = ProcessWindowStyle.Maximized
                    Open_document(startInfo)
                ElseIf language = "espanol" Or language = "francais" Or language = "italian" Then
                    startInfo = New ProcessStartInfo(Patientspfad & "Analysis-Document-english.ods")
                    startInfo.WindowStyle = ProcessWindowStyle.Maximized
                    Open_document(startInfo)
                ElseIf language = "italian" Then
                    startInfo = New ProcessStartInfo(Patientspfad & "Analysis-Document-english.ods")
                    startInfo.WindowStyle = ProcessWindowStyle.Maximized
                    Open_document(startInfo)
                ElseIf language = "french" Then
                    startInfo = New ProcessStartInfo(Patientspfad & "Analysis-Document-english.ods")
                    startInfo.WindowStyle = ProcessWindowStyle.Maximized
                    Open_document(startInfo)
                Else
                    ' Any other language opens no file; it looks for a window titled "openoffice"
                    ' and gives it the focus.
                    Winname = vbNullString
                    Winhandle = FindWindow(Winname, "openoffice")
                    SetFocusAPI(Winhandle)
                End If
            Catch
            End Try
        Else
            Try
                ' The RA sheet has one file for every language.
                startInfo = New ProcessStartInfo(Patientspfad & "Analysis-Dokument_RA.ods")
                startInfo.WindowStyle = ProcessWindowStyle.Maximized

                Open_document(startInfo)
                Winname = vbNullString
                ' FindWindow and SetFocus come from user32.dll, so they are called only on
                ' Windows.
                If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                    Winhandle = FindWindow(Winname, "openoffice")
                    SetFocusAPI(Winhandle)
                End If

            Catch
                ' Clearing the setting makes the next click open the regular sheet instead of
                ' failing again.
                My.Settings.Studentanalysis = False
                MsgBox(Systemmeldung(17), MsgBoxStyle.Exclamation, "Info")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Uses the same language choice as the manual: German gets the German chart, and any other
    ''' language gets the English one. A missing chart fails silently.
    ''' </summary>
    Private Sub DowsingChartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DowsingChartToolStripMenuItem.Click
        Try
            If language = "english" Then
                Open_document(Manualpfad & "Dowsing_Chart_english.pdf")
            ElseIf language = "deutsch" Then
                Open_document(Manualpfad & "Dowsing_Chart_deutsch.pdf")
            Else
                Open_document(Manualpfad & "Dowsing_Chart_english.pdf")
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Exports Treatments as a comma-separated file that LoadTreatmentFileToolStripMenuItem_Click
    ''' reads back. Delawarr.bereinigen is called before the dialog.
    ''' </summary>
    Private Sub SaveTreatmentFileToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveTreatmentFileToolStripMenuItem1.Click
        Dim Dateiname As String = ""
        Delawarr.bereinigen()
        Dim OpenFileDialog1 As New SaveFileDialog
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.InitialDirectory = Treatmentspfad
        OpenFileDialog1.Filter = Systemmeldung(6)

        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dateiname = OpenFileDialog1.FileName
        End If

        ' A cancelled dialog leaves the name empty, and nothing is written.
        If Dateiname = "" Then Exit Sub
        If Mid(Dateiname, Len(Dateiname) - 3, 4) <> ".csv" Then Dateiname = Dateiname + ".csv"
        Try
            Dim i As Integer
            ' Output mode creates the file or replaces an existing one.
            FileOpen(1, Dateiname, OpenMode.Output)
            ' The header, Systemmeldung(8), is in the current language. The loader only counts
            ' separators in it, so a file saved in one language loads under another.
            Print(1, Systemmeldung(8) & vbLf)
            ' Writes rows 1 to 1000 and stops at the first row whose column 15 is below 1 by Val.
            ' An empty cell gives 0 and ends the export, while "3" gives 3 and the row is written.
            ' Rows after 1000 are never written.
            For i = 1 To 1000
                If Val(Treatments(i, 15)) < 1 Then Exit For
                ' Eleven columns go out in the order 15, 14, 0, 9, 1, 2, 5, 6, 7, 8, 10, each
                ' followed by a comma, so each line carries a trailing comma and eleven
                ' separators. Columns 3, 4, 11, 12 and 13 are not exported. The separator is
                ' always a comma, whatever the locale.
                Print(1, Treatments(i, 15) & ",")
                Print(1, Treatments(i, 14) & ",")
                Print(1, Treatments(i, 0) & ",")
                Print(1, Treatments(i, 9) & ",")
                Print(1, Treatments(i, 1) & ",")
                Print(1, Treatments(i, 2) & ",")
                Print(1, Treatments(i, 5) & ",")
                Print(1, Treatments(i, 6) & ",")
                Print(1, Treatments(i, 7) & ",")
                Print(1, Treatments(i, 8) & ",")
                Print(1, Treatments(i, 10) & ",")
                ' Print adds no line end of its own, so vbLf closes the row.
                Print(1, vbLf)
            Next
        Catch
            MsgBox(Systemmeldung(5), , "Error")
        End Try
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Replaces Treatments with the rows of a comma- or semicolon-separated file; the first line is
    ''' taken as a header and used only to choose the separator.
    ''' </summary>
    Private Sub LoadTreatmentFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadTreatmentFileToolStripMenuItem1.Click
        Dim Dateiname As String
        Dim Komma As String
        Dim i, j As Integer
        Dim OpenFileDialog1 As OpenFileDialog
        Dim astr() As String
        Dim stringa As String
        Try
            Dateiname = ""
            OpenFileDialog1 = New OpenFileDialog
            OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            OpenFileDialog1.InitialDirectory = Treatmentspfad
            OpenFileDialog1.Filter = Systemmeldung(6)

            If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dateiname = OpenFileDialog1.FileName
            End If
            If Dateiname = "" Then Exit Sub
            ReDim astr(20)
            ' The locale's list separator, for example "," under English (United States) and ";"
            ' under German (Germany), is the first guess for the file's separator.
            Komma = CultureInfo.CurrentCulture.TextInfo.ListSeparator
            ' The table is emptied before reading, so rows of the earlier table never mix with the
            ' file's rows.
            ReDim Treatments(10000, 15)

            FileOpen(1, Dateiname, OpenMode.Input)
            ' Read the first row
            stringa = LineInput(1)
            ' Double quotes are removed before counting and splitting, so a quoted field is read
            ' as its bare text.
            stringa = Replace(stringa, """", "")
            j = 0
            ' Counts the separators in the header; a header saved in English has ten commas.
            For i = 1 To Len(stringa)
                If Mid(stringa, i, 1) = Komma Then j = j + 1
            Next

            ' Fewer than 9 separators in the header, the fewest that a saved header holds, switch to the
            ' other separator. ";" becomes "," and anything else becomes ";". For example, a file saved
            ' with commas is split on commas under a semicolon locale.
            If j < 9 Then
                If Komma = ";" Then Komma = "," Else Komma = ";"
            End If
            astr = Split(stringa, Komma)

            ' Data rows fill the table from row 1, the first row the saver writes.
            j = 1
            While Not EOF(1)
                stringa = LineInput(1)
                stringa = Replace(stringa, """", "")
                ' A line with fewer than eleven fields leaves astr too short, so the index throws
                ' and the Catch shows Systemmeldung(7). Extra fields, such as the empty one after
                ' the trailing comma the saver writes, are ignored.
                astr = Split(stringa, Komma)
                ' The inverse of the save order: field 0 goes back to column 15, field 1 to column
                ' 14, field 2 to column 0, and so on.
                Treatments(j, 15) = astr(0)
                Treatments(j, 14) = astr(1)
                Treatments(j, 0) = astr(2)
                Treatments(j, 9) = astr(3)
                Treatments(j, 1) = astr(4)
                Treatments(j, 2) = astr(5)
                Treatments(j, 5) = astr(6)
                Treatments(j, 6) = astr(7)
                Treatments(j, 7) = astr(8)
                Treatments(j, 8) = astr(9)
                Treatments(j, 10) = astr(10)
                ' j has no upper check; a file with more than 10000 data rows throws on row 10001
                ' and ends in the Catch.
                j = j + 1
            End While
            FileClose(1)
            ' bereinigen runs after a successful load, as it does before a save.
            Delawarr.bereinigen()
        Catch
            ' FileClose without a number closes every file opened with FileOpen, so file 1 is
            ' freed whichever step failed.
            FileClose()
            MsgBox(Systemmeldung(7), MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

    Private Sub EditTreatmentFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditTreatmentFileToolStripMenuItem1.Click
        Allwells.Show()
    End Sub

    ''' <summary>
    ''' Lets the user pick a treatment file and opens it with the program the system associates with
    ''' it. Any error from Process.Start is passed over by On Error Resume Next.
    ''' </summary>
    Public Sub trash_1()
        Dim Dateiname As String = ""
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.InitialDirectory = Treatmentspfad
        OpenFileDialog1.Filter = Systemmeldung(6)

        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dateiname = OpenFileDialog1.FileName
        End If

        If Dateiname = "" Then Exit Sub
        On Error Resume Next
        Process.Start(Dateiname)
    End Sub

    ''' <summary>
    ''' restarting is set before Application.Restart, whose closing of this form runs
    ''' shutdown_routine. With the flag set, that routine asks nothing and does not call End, so the
    ''' restart can go on.
    ''' </summary>
    Private Sub ResetInstrumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetInstrumentToolStripMenuItem1.Click
        If MsgBox(Systemmeldung(9), vbCritical Or vbQuestion Or vbYesNo, "Reset") = MsgBoxResult.Yes Then
            restarting = True
            Application.Restart()
        End If
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Managewells.Show()
    End Sub

    ''' <summary>
    ''' Shared by the Exit menu item and the form's Closing event, so both go through the same
    ''' confirmation. Cancel keeps a closing window open.
    ''' </summary>
    Private Sub radionicwindowclosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click, Me.Closing
        ' The Exit menu item passes a plain EventArgs, so only the Closing event can be cancelled.
        ' After a confirmed exit, shutdown_routine has already ended the process unless a restart
        ' is under way.
        If shutdown_routine() = False AndAlso TypeOf e Is System.ComponentModel.CancelEventArgs Then CType(e, System.ComponentModel.CancelEventArgs).Cancel = True
    End Sub

    ''' <summary>
    ''' Confirms and exits. Settings are saved before the autosave, and End then
    ''' stops the process at once, so no closing code on other forms runs after it. A restart asks
    ''' nothing and leaves the ending to Application.Restart. Returns False on Cancel.
    ''' </summary>
    Function shutdown_routine() As Boolean
        ' Starts at Ok so that a restart goes straight to saving.
        Dim ergebnis As MsgBoxResult = MsgBoxResult.Ok
        ' The flags combine OK and Cancel buttons with icon flags.
        If Not restarting Then ergebnis = MsgBox(Systemmeldung(10), vbOKCancel Or vbQuestion Or vbCritical, "Shut down")
        If ergebnis = MsgBoxResult.Ok Then
            My.Settings.treatmentscounter = treatmentscounter
            My.Settings.Language = language
            My.Settings.Windowsize = Me.WindowState
            My.Settings.Save()
            ' Autosave comes after the settings are saved, so a failed autosave does not lose the
            ' settings.
            Autosave()
            ' End stops the process here, so a confirmed exit never reaches the Return below;
            ' during a restart the function returns True and the closing goes on.
            If Not restarting Then End
        End If
        Return ergebnis = MsgBoxResult.Ok
    End Function

    ''' <summary>
    ''' The window state is stored before the options window opens.
    ''' </summary>
    Private Sub OptionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionMenuItem.Click
        My.Settings.Windowsize = Me.WindowState
        Options.Show()
    End Sub

    ''' <summary>
    ''' The Interior and Front-panel items keep their check marks opposite each other: the one
    ''' clicked is checked and the other is cleared.
    ''' </summary>
    Private Sub InteriorToolStripMenuItem_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles InteriorToolStripMenuItem.Click
        Devicepattern.BringToFront()
        FrontPanelToolStripMenuItem.Checked = False
        InteriorToolStripMenuItem.Checked = True
    End Sub

    Private Sub FrontPanelToolStripMenuItem_Click(ByVal sender As System.Object, _
   ByVal e As System.EventArgs) Handles FrontPanelToolStripMenuItem.Click
        Delawarr.BringToFront()
        FrontPanelToolStripMenuItem.Checked = True
        InteriorToolStripMenuItem.Checked = False


    End Sub
    ''' <summary>
    ''' Returns the licence level as an Object from 0 to 3 and also stores it in complexity. A valid
    ''' name and number are written to the settings; otherwise the trial values are.
    ''' </summary>
    Public Function CheckLisence(ByVal lic As String, ByVal Lic_name As String)
        ' complexity variable is set
        ' the licence number is decrypted with the key of each licence level in turn; the first level
        ' whose decrypted text equals Lic_name is the complexity
        Dim Runcounter As Integer
        Dim Lic_index As Integer

        Runcounter = -1
        For Lic_index = 0 To 3
            ' Each level has its own key: the fixed text followed by the level digit, so the key
            ' for level 2 ends in "2".
            Dim key As String = "forthebestofallcomplexity" & Lic_index
            Dim textToDecrypt As String = lic
            Dim textToDecrypt2 As String = Lic_name
            ' AES_Decryption returns either the level or the string "-1". Assigned to the Integer
            ' Runcounter, "-1" becomes -1, which matches no level from 0 to 3.
            Runcounter = AES_Decryption(key, textToDecrypt2, textToDecrypt, Lic_index)
            ' Levels are tried from 0 upward, and the first match is kept.
            If Runcounter = Lic_index Then 'Name and Account are correct
                ' A pair that passed is written back and saved, so the next start checks the same
                ' values.
                My.Settings.Name = Lic_name
                My.Settings.Licencenumber = lic
                My.Settings.Save()
                complexity = Lic_index
                CheckLisence = Lic_index
                Exit Function
            End If
        Next
        'Account or name incorrect - fall back to the trial user
        My.Settings.Name = "Limited Trial User"
        ' A fixed licence text is stored together with the trial name, and complexity becomes 0
        ' whatever it held before.
        My.Settings.Licencenumber = "z/4I/89TfFnMg1Z//XEXxqQMyN2ZgWBhgG20SZrWQW0SS94NonPnDtkwpilYj8kh"
        My.Settings.Save()
        complexity = 0
        CheckLisence = 0
    End Function

    ''' <summary>
    ''' Decrypts the Base64 text aes_out with AES and returns ii when the plaintext equals aes_in,
    ''' otherwise the string "-1". The key is the 16-byte MD5 hash of the UTF-8 bytes of
    ''' Singularity, which makes it AES-128. The decoded bytes hold a 16-byte IV followed by the
    ''' ciphertext.
    ''' </summary>
    Public Function AES_Decryption(ByVal Singularity As String, ByVal aes_in As String, ByVal aes_out As String, ByVal ii As Integer)
        Dim StringToDecrypt As Object = "-1"
        Try
            Dim aes As New RijndaelManaged
            Dim Length As Integer = 16
            ' Length is the AES block size and IV size in bytes.
            Dim IV(Length - 1), decryptedbytes(), encrypted() As Byte
            Dim bytesdecrypted As Integer
            Dim plaintext As String

            'declare new csprovider of type md5
            Dim csp As New MD5CryptoServiceProvider
            'hash the key 
            encrypted = csp.ComputeHash(UTF8Encoding.UTF8.GetBytes(Singularity))
            'clears all information 
            csp.Clear()
            'decrypt message to array of bytes
            decryptedbytes = System.Convert.FromBase64String(aes_out)
            'creates Memory Stream from the encrypted text 
            Dim memorytext As New MemoryStream(decryptedbytes)
            'gets IV from recieved text in bytes 
            memorytext.Read(IV, 0, Length)
            'sets IV variable to the extracted IV bytes 
            aes.IV = IV
            'sets the key value for aes decryption 
            aes.Key = encrypted
            'creates a decryptor for aes decryption 
            Dim dec As CryptoStream = New CryptoStream(memorytext, aes.CreateDecryptor, CryptoStreamMode.Read)
            'creates new byte array to store plain text 
            Dim bytes(CType(memorytext.Length - Length, Integer)) As Byte
            'aes decrypts the memory stream and stores it in bytes array 
            bytesdecrypted = dec.Read(bytes, 0, bytes.Length)
            'stores the decrypted string from the byte array 
            plaintext = UTF8Encoding.UTF8.GetString(bytes, 0, bytesdecrypted)
            ' Only a plaintext equal to aes_in sets the result to ii.
            If plaintext = aes_in Then StringToDecrypt = ii
            'ends crypto stream 
            dec.Close()
            aes.Clear()
        Catch ex As Exception
            ' Bad Base64, a data length that is not a whole number of blocks, and a wrong key,
            ' which normally shows up as a padding error, all land here as "-1".
            StringToDecrypt = "-1"
        End Try
        Return StringToDecrypt
    End Function

    ''' <summary>
    ''' The four sheet handlers differ only in the mode number they pass to
    ''' Delawarr.auto_collect_treatments: 1 for autoload, 0 for mark as done, 2 for save to USB and
    ''' 3 for unmark.
    ''' </summary>
    Private Sub AutoloadTreatmentsFromSheetsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AutoloadTreatmentsFromSheetsToolStripMenuItem.Click
        Delawarr.auto_collect_treatments(1)
    End Sub

    Private Sub MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Click
        Delawarr.auto_collect_treatments(0)
    End Sub

    Private Sub SaveTreatmentsFromSheetsToUSBToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Click
        Delawarr.auto_collect_treatments(2)
    End Sub

    Private Sub UnmarkAllTreatmentsInSheetsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UnmarkAllTreatmentsInSheetsToolStripMenuItem.Click
        Delawarr.auto_collect_treatments(3)
    End Sub

    ''' <summary>
    ''' Appends the rows of an .out transfer file after the rows already in Treatments instead of
    ''' replacing the table.
    ''' </summary>
    Private Sub LoadTreatmentsFromUSBToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LoadTreatmentsFromUSBToolStripMenuItem.Click
        Dim Dateiname As String
        Dim OpenFileDialog1 As New OpenFileDialog
        Dim Treatsin(1000, 15) As Object
        Dim run As Boolean
        Dim i, j As Integer

        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' The dialog starts at the root of drive C.
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = Systemmeldung(15)

        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dateiname = OpenFileDialog1.FileName
            FileOpen(1, Dateiname, OpenMode.Binary)
            '' additions to old treatment files  
            Try
                ' The file is read into Treatsin, an Object array of 1001 rows by 16 columns. A
                ' failed read closes the file and leaves Treatments unchanged.
                FileGetObject(1, Treatsin)
            Catch
                MsgBox(Systemmeldung(1), MsgBoxStyle.Critical, "Error")
                FileClose(1)
                Exit Sub
            End Try
            FileClose(1)
        Else
            ' Nothing chosen: nothing to append and no message.
            Exit Sub
        End If
        ' Controltimer's state is kept, and the timer is turned off for the append and for the
        ' message boxes that follow; the kept state is restored at the end.
        run = Delawarr.Controltimer.Enabled

        Delawarr.Controltimer.Enabled = False
        Delawarr.bereinigen()
        i = 1
        ' Finds the first row from 1 whose column 2 or column 14 is empty. With rows 1 to 3 filled
        ' and row 4 empty in column 2, appending starts at row 4. A cell never written holds
        ' Nothing, which VB compares equal to "".
        Do Until Treatments(i, 2) = ""  'Find empty row in target array
            If Treatments(i, 14) = "" Then Exit Do
            i = i + 1
        Loop

        j = 1
        Try
            ' Copying stops at the first incoming row with an empty column 2 or column 14.
            Do While Treatsin(j, 2) <> "" And Treatsin(j, 14) <> ""
                ' All sixteen columns are copied.
                For col As Integer = 0 To 15
                    Treatments(i, col) = Treatsin(j, col)
                Next
                j = j + 1
                i = i + 1
            Loop
        Catch
            ' Reached when copying throws, for example when i or j runs past an array bound; the
            ' rows copied before that stay in Treatments.
            MsgBox("more than 1000 Broadcasts ! Storage exhausted !", MsgBoxStyle.Exclamation, "Overflow")
        End Try
        ' Shown after the overflow message as well.
        MsgBox(Systemmeldung(16), MsgBoxStyle.Information, "Input")
        Delawarr.Controltimer.Enabled = run
    End Sub

    ''' <summary>
    ''' Writes the whole Treatments table in binary form as VRI.out in a folder the user chooses,
    ''' for LoadTreatmentsFromUSBToolStripMenuItem_Click to read.
    ''' </summary>
    Private Sub SaveTreatmentTableOnUSBToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveTreatmentTableOnUSBToolStripMenuItem.Click
        Dim select_directory As String
        Try
            ' Cancel leaves before any file is opened.
            If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            select_directory = FolderBrowserDialog1.SelectedPath
            ' The system's separator is appended unless the path already ends in one, so a drive root
            ' such as "E:\" is kept as it is.
            If Mid(select_directory, Len(select_directory), 1) <> IO.Path.DirectorySeparatorChar Then select_directory = select_directory & IO.Path.DirectorySeparatorChar
            ' The file name is fixed, so an earlier VRI.out in the same folder is written over.
            FileOpen(1, select_directory & "VRI.out", OpenMode.Binary)
            FilePutObject(1, Treatments)
        Catch
            MsgBox("Storing file failed - invalid location?", MsgBoxStyle.Critical, "Error")
        End Try
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Reads the "SSC" sheet of Sanjeevini.ods through an OpenOffice connection into SSC, one sheet
    ''' row per SSC row; Read_Sanjeevini reads the same table from a CSV file instead.
    ''' </summary>
    Public Sub Read_Sanjeevini_1()
        Dim OLEWkb, OLESheet
        Dim Args(2)
        ConnectOpenOffice()
        Try
            ' Open options: the document is loaded hidden and not read-only.
            Args(0) = OpenOffice.Bridge_GetStruct("com.sun.star.beans.PropertyValue")
            Args(0).name = "Hidden"
            Args(0).value = True
            Args(1) = OpenOffice.Bridge_GetStruct("com.sun.star.beans.PropertyValue")
            Args(1).name = "readonly"
            Args(1).value = False
            OLEWkb = StarDesktop.loadComponentFromURL("file:///" & Replace(Sanjeevinipfad, "\", "/") & "Sanjeevini.ods", "_blank", 0, Args)

            ' Without an "SSC" sheet, nothing is read.
            If OLEWkb.sheets.hasbyname("SSC") Then
                OLESheet = OLEWkb.sheets.getbyName("SSC")
            Else
                MsgBox("No valid Sanjeevini-Sheet!", MsgBoxStyle.Critical, "Error")
                Exit Sub
            End If
            'Waehle Roten Bereich aus.
            Dim il As Integer
            il = 0
            Dim jl As Integer
            For jl = 1 To 99 'jl = Lastrow damit nicht ueberholt wird am sanjeevini und am vri
                il = 0
                Do
                    ' getcellbyposition takes the column and then the row, both counted from 0, so
                    ' sheet row jl - 1 lands in SSC row jl and sheet column il in SSC column il. A
                    ' row is read up to its first empty cell, and at most columns 0 to 100.
                    If OLESheet.getcellbyposition(il, jl - 1).string = "" Then
                        Exit Do
                    End If
                    SSC(jl, il) = OLESheet.getcellbyposition(il, jl - 1).string
                    il = il + 1
                Loop While il <= 100
            Next jl
            ' Any error from the connection or the sheet is swallowed by the empty Catch, with no
            ' message.
            OLEWkb.close(True)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reads Sanjeevini.csv into SSC and then rewrites each row so that it holds only its name in
    ''' column 0 and the "DS" and "BP" entries it collects. Each "SS" reference is replaced by the
    ''' DS and BP entries of the row it names.
    ''' </summary>
    Public Sub Read_Sanjeevini()
        Dim i, j As Integer
        Dim stringa As String
        Dim spalta() As String
        Dim Wishtemp() As String = New String(100) {}

        Try
            ' Read sanjeevini data from CSV file into SSC
            FileOpen(1, Sanjeevinipfad & "Sanjeevini.csv", OpenMode.Input)
            ' Rows fill from 1 and columns from 0, one split field per column; every comma splits.
            j = 1
            While Not EOF(1)
                stringa = LineInput(1)
                spalta = Split(stringa, ",")
                For i = 0 To (UBound(spalta))
                    SSC(j, i) = spalta(i)
                Next
                j = j + 1
            End While
            FileClose(1)
        Catch ex As Exception
            ' On any read error, file 1 is closed, the message is shown and no expansion is done.
            FileClose(1)
            MsgBox("Sanjeevini.csv is not available for reading process", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try
        'Waehle Roten Bereich aus.
        For j = 1 To 98 ' Nummer kommt von der csv datei ist die anzahl der Zeilen
            ' A fresh buffer for each row, so nothing carries over from the previous row.
            Wishtemp = New String(100) {}
            Wishtemp(0) = SSC(j, 0)
            ' k is the next free slot in Wishtemp; slot 0 keeps the row's name.
            k = 1
            For i = 1 To 100 'Akzeptiere bis 99 neuen Zeilen pro Block ohne Konstrukte, che kommt von der csv datei ist die anzahl der Spalten
                If Mid(SSC(j, i), 1, 2) = "DS" Or Mid(SSC(j, i), 1, 2) = "BP" Then
                    Wishtemp(k) = SSC(j, i)
                    ' k stops at 98: once it gets there, every later entry goes into slot 98 and
                    ' replaces the one before.
                    If k < 98 Then k = k + 1
                End If
                'jeden Konstrukt ersetzen und anfügen
                If Mid(SSC(j, i), 1, 2) = "SS" Then
                    Dim SSnew As Integer
                    ' The row number is taken from the fourth character on. For "SS 12", Mid from
                    ' position 4 for two characters gives "12", so row 12 is used. Text that is
                    ' not a number there makes CInt throw.
                    SSnew = CInt(Mid(SSC(j, i), 4, Len(SSC(j, i)) - 3))
                    Dim iSSnew As Integer
                    For iSSnew = 1 To 100 'das kann nicht unendlich gross werden - ich weiß aber nicht wie gross
                        ' A referenced row with a lower number than j has already been rewritten
                        ' by this loop, so its collected entries are copied. A higher-numbered row
                        ' is still raw, so only its own DS and BP entries are taken, not those
                        ' behind its SS references.
                        If SSC(SSnew, iSSnew) = Nothing Then Exit For
                        If Mid(SSC(SSnew, iSSnew), 1, 2) = "DS" Or Mid(SSC(SSnew, iSSnew), 1, 2) = "BP" Then
                            Wishtemp(k) = SSC(SSnew, iSSnew)
                            If k < 98 Then k = k + 1
                        End If
                    Next iSSnew
                End If
                ' The scan ends at the first empty column after the current one.
                If SSC(j, i + 1) = Nothing Then Exit For
            Next i
            ' The collected entries are copied back from column 1 until the first empty slot; i
            ' then points at the first column past them.
            For i = 1 To 98
                If Wishtemp(i) = Nothing Then Exit For
                SSC(j, i) = Wishtemp(i)
            Next i
            ' The rest of the row is cleared, so that no raw entry stays after the collected ones.
            For i = i To 100
                SSC(j, i) = Nothing
            Next i
            ' Nothing compares equal to "", so a row that the file never reached also ends the
            ' loop.
            If SSC((j + 1), 0) = "" Then Exit For
        Next
    End Sub


    ''' <summary>
    ''' Sets the text of each menu item and fills Systemmeldung(1) to (17) for the language held in
    ''' language. Entries 2, 4, 6 and 15 are file-dialog filters, 8 is the header line of the CSV
    ''' export, and 11 and 12 are start and stop captions. A language that matches no block changes
    ''' nothing. The advanced items get texts only when Sanjeevini_on is set, which is why
    ''' Radionics_Load sets it first.
    ''' </summary>
    Public Sub set_language_radionics()
        ' menu items and submenuitems
        '************************************************************************************************
        If language = "deutsch" Then
            FileMenu.Text = "&Datei"
            Programmenu.Text = "Programm"
            SaveInstrumentStatusToolStripMenuItem.Text = "Status abspeichern"
            LoadInstrumentStatusToolStripMenuItem.Text = "Status laden"
            SaveTreatmentFileToolStripMenuItem1.Text = "Programmtabelle speichern"
            EditTreatmentFileToolStripMenuItem1.Text = "Programmtabelle bearbeiten"
            LoadTreatmentFileToolStripMenuItem1.Text = "Programmtabelle laden"
            ResetInstrumentToolStripMenuItem1.Text = "Instrument neu starten"
            SaveTreatmentTableOnUSBToolStripMenuItem.Text = "Programmtabelle des VRI auf USB speichern"
            UnmarkAllTreatmentsInSheetsToolStripMenuItem.Text = "Markierungen bei allen Balancierung in Analyseblättern löschen"
            ExitToolStripMenuItem1.Text = "Beenden"
            ViewMenu.Text = "Ansicht"
            FrontPanelToolStripMenuItem.Text = "Frontpaneel"
            InteriorToolStripMenuItem.Text = "Innenansicht"
            HelpMenu.Text = "&Hilfe"
            ManualToolStripMenuItem.Text = "Handbuch"
            AnalysisChartToolStripMenuItem.Text = "Vorlage für Analysen"
            DowsingChartToolStripMenuItem.Text = "Pendeltafel"
            ManageWellsToolStripMenuItem.Text = "Verwaltung Ein-/Ausgabefelder"
            LookForUpdatesToolStripMenuItem.Text = "Suche nach Updates"
            AboutToolStripMenuItem.Text = "Info"
            OptionMenuItem.Text = "Einstellungen"
            Systemmeldung(1) = "*.trm Datei hat kein gültiges Format! Ladevorgang abgebrochen"
            Systemmeldung(2) = "Status-Datien (*.trm)|*.trm|Alle Dateien (*.*)|*.*"
            Systemmeldung(3) = "Programmtabelle konnte nicht geladen werden!"
            Systemmeldung(4) = "Treatments Files (*.trm)|*.trm|All Files (*.*)|*.*"
            Systemmeldung(5) = "Datei konnte nicht gespeichert werden!"
            Systemmeldung(6) = "Programmtabelle (*.csv)|*.csv|Alle Dateien (*.*)|*.*"
            Systemmeldung(7) = "Datei konnte nicht eingelesen werden - bitte Format der *.csv Datei prüfen"
            ' Eleven names and ten commas: when a German file's header is read back, a comma
            ' locale counts 10 and keeps the comma, and a semicolon locale counts 0 and switches
            ' to the comma.
            Systemmeldung(8) = "Eingabefeld, Name, Datum, Basis, Intention, Rate, Intention, Farbe, Wiederholungen, Pause (h), Zeit"
            Systemmeldung(9) = "Wollen Sie das Instrument vollständig zurücksetzen ?"
            Systemmeldung(10) = "Wollen Sie das Programm wirklich beenden?"
            Systemmeldung(11) = "Start Programm"
            Systemmeldung(12) = "Stopp Programm"
            Systemmeldung(13) = "Keine gültige Lizenznummer ! Kontaktieren Sie bitte den Vertreiber des Programms"
            Systemmeldung(14) = "Bitte geben Sie zuerst Ihren Namen und Ihre Lizenznummer ein !"
            Systemmeldung(15) = "Übergabedatei (*.out)|*.out|Alle Dateien (*.*)|*.*"
            Systemmeldung(16) = "Daten erfolgreich eingelesen"
            Systemmeldung(17) = "Analyse-Blatt der School of Radionic Association konnte nicht gefunden werden"
            ' Only with Sanjeevini_on; otherwise Radionics_Load hides these items and clears their
            ' texts.
            If Sanjeevini_on = True Then
                AutoloadTreatmentsFromSheetsToolStripMenuItem.Text = "Balancierungen aus den Balancierungsblätter jetzt ins VRI laden"
                SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Text = "Speichere Balancierungen aus den Balancierungsblätter für USB-Transfer"
                LoadTreatmentsFromUSBToolStripMenuItem.Text = "Lade Balancierungen aus USB-Transfer"
                MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Text = "Markieren aller Balancierungen in den Balancierungsblätter als durchgeführt ohne Einlesen"
            End If
        End If

        ' menu items and submenuitems
        '************************************************************************************************
        If language = "english" Then
            ' English and Italian also set MenuStrip.Text; the other blocks leave it as it is.
            MenuStrip.Text = "MenuStrip"
            FileMenu.Text = "&File"
            Programmenu.Text = "Program"
            SaveInstrumentStatusToolStripMenuItem.Text = "Save Instrument Status"
            LoadInstrumentStatusToolStripMenuItem.Text = "Load Instrument Status"
            SaveTreatmentFileToolStripMenuItem1.Text = "Save Treatment File"
            EditTreatmentFileToolStripMenuItem1.Text = "Edit Treatment File"
            LoadTreatmentFileToolStripMenuItem1.Text = "Load Treatment File"
            ResetInstrumentToolStripMenuItem1.Text = "Reset Instrument"
            SaveTreatmentTableOnUSBToolStripMenuItem.Text = "Save Treatment Table of VRI on USB"
            UnmarkAllTreatmentsInSheetsToolStripMenuItem.Text = "Unmark all Treatments in Sheets"
            ExitToolStripMenuItem1.Text = "Exit"
            ViewMenu.Text = "View"
            FrontPanelToolStripMenuItem.Text = "Front-panel"
            InteriorToolStripMenuItem.Text = "Interior"
            HelpMenu.Text = "&Help"
            ManualToolStripMenuItem.Text = "Manual"
            AnalysisChartToolStripMenuItem.Text = "Analysis-Chart"
            DowsingChartToolStripMenuItem.Text = "Dowsing-Chart"
            ManageWellsToolStripMenuItem.Text = "Manage Wells"
            LookForUpdatesToolStripMenuItem.Text = "Look for Updates"
            AboutToolStripMenuItem.Text = "About"
            OptionMenuItem.Text = "Options"
            Systemmeldung(1) = "*.trm file seems not to a valid file! Loading aborted."
            Systemmeldung(2) = "Treatments Files (*.trm)|*.trm|All Files (*.*)|*.*"
            Systemmeldung(3) = "Treatmentfile could not be saved!"
            Systemmeldung(4) = "Treatments Files (*.trm)|*.trm|All Files (*.*)|*.*"
            Systemmeldung(5) = "File could not be saved"
            Systemmeldung(6) = "Treatment File (*.csv)|*.csv|All Files (*.*)|*.*"
            Systemmeldung(7) = "File could not be read in - please check format of *.csv file"
            Systemmeldung(8) = "Well, Name, Date, Base, Intention, Rate, Intention, Colour, Repetitions, Pause (h), Time"
            Systemmeldung(9) = "Do you want to fully reset the Instrument ?"
            Systemmeldung(10) = "Stop and shut down Virtual Radionic Instrument?"
            Systemmeldung(11) = "Start Program"
            Systemmeldung(12) = "Stop Program"
            Systemmeldung(13) = "No valid license ! Please contact your distributor"
            Systemmeldung(14) = "Please enter your name and license key first !"
            Systemmeldung(15) = "USB Transfer file (*.out)|*.out|All Files (*.*)|*.*"
            Systemmeldung(16) = "Data read in successfuly"
            Systemmeldung(17) = "Analysis-Sheet of the School of Radionic Association is not available"
            If Sanjeevini_on = True Then
                AutoloadTreatmentsFromSheetsToolStripMenuItem.Text = "Load Treatments from Treatment-Sheets into VRI now"
                SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Text = "Save Treatments from Sheets to USB"
                LoadTreatmentsFromUSBToolStripMenuItem.Text = "Load Treatments from USB"
                MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Text = "Mark all Treatments in Sheets as done only without input in VRI"
            End If
        End If

        ' menu items and submenuitems
        '************************************************************************************************
        If language = "espanol" Then
            FileMenu.Text = "&Archivo"
            Programmenu.Text = "Programma"
            SaveInstrumentStatusToolStripMenuItem.Text = "Salvaguarda estado"
            LoadInstrumentStatusToolStripMenuItem.Text = "Carga estado"
            SaveTreatmentFileToolStripMenuItem1.Text = "Salvaguarda tabla de programma"
            EditTreatmentFileToolStripMenuItem1.Text = "Revisar tabla de programma"
            LoadTreatmentFileToolStripMenuItem1.Text = "Carga tabla de programma"
            ResetInstrumentToolStripMenuItem1.Text = "Reinicializar el instrumento"
            SaveTreatmentTableOnUSBToolStripMenuItem.Text = "Salvaguarda tabla de programma a USB"
            UnmarkAllTreatmentsInSheetsToolStripMenuItem.Text = "Desmarcar todos los Tratamientos en la Hoja de Análisis"
            ExitToolStripMenuItem1.Text = "Cierre"
            ViewMenu.Text = "Vista"
            FrontPanelToolStripMenuItem.Text = "Vista frontal"
            InteriorToolStripMenuItem.Text = "Vista interno"
            HelpMenu.Text = "&Ayuda"
            ManualToolStripMenuItem.Text = "Manual de consulta"
            AnalysisChartToolStripMenuItem.Text = "Formulario analysis"
            DowsingChartToolStripMenuItem.Text = "Tablero del Pendulo"
            ManageWellsToolStripMenuItem.Text = "Revisar programma del No."
            LookForUpdatesToolStripMenuItem.Text = "Buscar actualizaciónes"
            AboutToolStripMenuItem.Text = "Info"
            OptionMenuItem.Text = "Opciones"
            Systemmeldung(1) = "*.trm file seems not to a valid file! Loading aborted."
            Systemmeldung(2) = "Archivos estado (*.trm)|*.trm|All Files (*.*)|*.*"
            Systemmeldung(3) = "Treatmentfile could not be saved!"
            Systemmeldung(4) = "Archivos estado (*.trm)|*.trm|All Files (*.*)|*.*"
            Systemmeldung(5) = "File could not be saved"
            Systemmeldung(6) = "Tabla de programma (*.csv)|*.csv|All Files (*.*)|*.*"
            Systemmeldung(7) = "Archivo no se pudo leer - compruebe el formato del archivo *.csv, por favor"
            Systemmeldung(8) = "Entrada, Nombre, Fecha, Basis, Intención, Rate, Intention, Farbe, Wiederholungen, Pause (h), Zeit"
            Systemmeldung(9) = "Reinicializar el instrumento?"
            Systemmeldung(10) = "Apagar el instrumento?"
            Systemmeldung(11) = "Iniciar Programa"
            Systemmeldung(12) = "Apagar Programa"
            Systemmeldung(13) = "Licencia no es valido ! contacte el distribuidor, por favor"
            Systemmeldung(14) = "Introducir nomber y licencia primeramente, por favor !"
            Systemmeldung(15) = "archivo transferencia (*.out)|*.out|All Files (*.*)|*.*"
            Systemmeldung(16) = "Transmission completo afortunado"
            Systemmeldung(17) = "Formulario analysis del Esquela de Radionic Association no es presente"
            If Sanjeevini_on = True Then
                AutoloadTreatmentsFromSheetsToolStripMenuItem.Text = "cargar programmas del hojas de trabajo a VRI ahora"
                SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Text = "Guardar programmas del hojas a USB"
                LoadTreatmentsFromUSBToolStripMenuItem.Text = "Cargar programmas del hojas a USB"
                MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Text = "señalar todas las programmas in los hojas estar realisidad solamente"
            End If
        End If

        ' menu items and submenuitems
        '************************************************************************************************
        If language = "french" Or language = "francais" Then
            FileMenu.Text = "&Fichier"
            Programmenu.Text = "Programme"
            SaveInstrumentStatusToolStripMenuItem.Text = "Enregistrer Instrument État"
            LoadInstrumentStatusToolStripMenuItem.Text = "Ouvrir Instrument État"
            SaveTreatmentFileToolStripMenuItem1.Text = "Enregistrer Treatment Fichier"
            EditTreatmentFileToolStripMenuItem1.Text = "Éditer Treatment Fichier"
            LoadTreatmentFileToolStripMenuItem1.Text = "Ouvrir Treatment Fichier"
            ResetInstrumentToolStripMenuItem1.Text = "Réinitialise Instrument"
            SaveTreatmentTableOnUSBToolStripMenuItem.Text = "Enregistrer Treatment Fichier par USB"
            UnmarkAllTreatmentsInSheetsToolStripMenuItem.Text = "désélectionner tous les traitements dans la feuille d'analyse"
            ExitToolStripMenuItem1.Text = "Quitter"
            ViewMenu.Text = "Affichage"
            FrontPanelToolStripMenuItem.Text = "Plastron"
            InteriorToolStripMenuItem.Text = "Intérieur"
            HelpMenu.Text = "&Aide"
            ManualToolStripMenuItem.Text = "Manuel"
            AnalysisChartToolStripMenuItem.Text = "Feuille d'Analyse"
            DowsingChartToolStripMenuItem.Text = "Pendule Diagramme"
            ManageWellsToolStripMenuItem.Text = "Administrer Panneaus"
            AboutToolStripMenuItem.Text = "à propos"
            OptionMenuItem.Text = "Outils"
            Systemmeldung(1) = "*.trm fichier no lisible!Chargement cassée!"
            Systemmeldung(2) = "Fichier d'Transmission (*.trm)|*.trm|All Files (*.*)|*.*"
            Systemmeldung(3) = "Enregistrar de Fichier d'Transmission ne pas possible!"
            Systemmeldung(4) = "Fichier d'Transmission (*.trm)|*.trm|All Files (*.*)|*.*"
            Systemmeldung(5) = "Enregistrar de Fichier ne pas possible!"
            Systemmeldung(6) = "Fichier d'Transmission (*.csv)|*.csv|All Files (*.*)|*.*"
            Systemmeldung(7) = "Fichier ne lisible pas - contrôle format de *.csv fichier"
            Systemmeldung(8) = "Panneau, Nom, Date, Base, Intention, Proportion (Rate), Intention, Couleur, Retransmissions, Pause (h), Temps"
            Systemmeldung(9) = "Souhaitez-vous réinitialiser l'Instrument ?"
            Systemmeldung(10) = "Quitter Virtual Radionic Instrument?"
            Systemmeldung(11) = "Start Programme"
            Systemmeldung(12) = "Stop Programme"
            Systemmeldung(13) = "licence no valide ! Contacter distributeur s'il vous plaît."
            Systemmeldung(14) = "Pour commencer rentrer avant Nom y Code de Licence, s'il vous plaît !"
            Systemmeldung(15) = "USB Transfert fichier (*.out)|*.out|All Files (*.*)|*.*"
            Systemmeldung(16) = "Données lire réussi"
            Systemmeldung(17) = "Feuille d'Analyse de School of Radionic Association ne pas disponible"
            If Sanjeevini_on = True Then
                AutoloadTreatmentsFromSheetsToolStripMenuItem.Text = "Charge Transmissions de Feuille d'Analyse dans VRI"
                SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Text = "Enregistrer Transmissions de Feuille d'Analyse dans USB"
                LoadTreatmentsFromUSBToolStripMenuItem.Text = "Charger Transmissions par USB"
                MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Text = "marquer tout de Transmissions en el feuilles a terminée sans transfer à VRI"
            End If
        End If

        ' menu items and submenuitems
        '************************************************************************************************

        If language = "italian" Then
            MenuStrip.Text = "MenuStrip"
            FileMenu.Text = "&File"
            Programmenu.Text = "Programma"
            SaveInstrumentStatusToolStripMenuItem.Text = "Salva Stato di Strumento"
            LoadInstrumentStatusToolStripMenuItem.Text = "Apri Stato di Strumento"
            SaveTreatmentFileToolStripMenuItem1.Text = "Salva File di Trattamento"
            EditTreatmentFileToolStripMenuItem1.Text = "Modifica File di Trattamento"
            LoadTreatmentFileToolStripMenuItem1.Text = "Apri File di Trattamento"
            ResetInstrumentToolStripMenuItem1.Text = "Reset Strumento"
            SaveTreatmentTableOnUSBToolStripMenuItem.Text = "Salva File di Trattamento da USB"
            UnmarkAllTreatmentsInSheetsToolStripMenuItem.Text = "deselezionare tutti i trattamenti in lamiera di analisi"
            ExitToolStripMenuItem1.Text = "Esci"
            ViewMenu.Text = "Visualizza"
            FrontPanelToolStripMenuItem.Text = "Pannello Frontale"
            InteriorToolStripMenuItem.Text = "Interno"
            HelpMenu.Text = "&Guida"
            ManualToolStripMenuItem.Text = "Manuale"
            AnalysisChartToolStripMenuItem.Text = "Analisi Grafica"
            DowsingChartToolStripMenuItem.Text = "Grafica Rabdomanzia"
            ManageWellsToolStripMenuItem.Text = "Gestire Piattos"
            LookForUpdatesToolStripMenuItem.Text = "Look for Updates"
            AboutToolStripMenuItem.Text = "Informazioni su VRI"
            OptionMenuItem.Text = "Opzioni"
            Systemmeldung(1) = "*.trm file non sembra un file valido! Caricamento in corso interrotta."
            Systemmeldung(2) = "Treatments Files (*.trm)|*.trm|All Files (*.*)|*.*"
            Systemmeldung(3) = "File di Trattamento non poteva essere salvato!"
            Systemmeldung(4) = "Treatments Files (*.trm)|*.trm|All Files (*.*)|*.*"
            Systemmeldung(5) = "File non poteva essere salvato"
            Systemmeldung(6) = "Treatment File (*.csv)|*.csv|All Files (*.*)|*.*"
            Systemmeldung(7) = "File non poteva essere letto in - si prega di verificare formato di file *. csv"
            ' This header has nine commas, exactly the fewest the loader accepts. A comma locale
            ' counts 9, which is not below 9, so the comma is kept; a semicolon locale counts 0
            ' and switches to the comma.
            Systemmeldung(8) = "Piatto, Nome, Data Base, Intenzione, Rate, Intenzione, Colore, Ripetizioni, Pausa (h), Tempo"
            Systemmeldung(9) = "Vuoi azzerare completamente lo strumento ?"
            Systemmeldung(10) = "Arrestare e spegnere il Virtual Instrument Radionica?"
            Systemmeldung(11) = "Start Programma"
            Systemmeldung(12) = "Stop Programma"
            Systemmeldung(13) = "Nessuna licenza valida! Si prega di contattare il proprio distributore"
            Systemmeldung(14) = "Inserisci il tuo nome e la chiave di licenza per primo!"
            Systemmeldung(15) = "USB Transfer file (*.out)|*.out|All Files (*.*)|*.*"
            Systemmeldung(16) = "I dati letti con successo in"
            Systemmeldung(17) = "Analisi fogli della Scuola di Radionica associazione non è disponibile"

            If Sanjeevini_on = True Then
                AutoloadTreatmentsFromSheetsToolStripMenuItem.Text = "Trattamenti di carico-Sheets dal trattamento in VRI ora"
                SaveTreatmentsFromSheetsToUSBToolStripMenuItem.Text = "Trattamenti Salva da fogli a USB"
                LoadTreatmentsFromUSBToolStripMenuItem.Text = "Trattamenti Carica da USB"
                MarkAllTreatmentsInSheetsAsDoneToolStripMenuItem.Text = "Caricare tutti i trattamenti in fogli come fatto solo senza ingresso in VRI"
            End If
        End If
    End Sub
End Class
