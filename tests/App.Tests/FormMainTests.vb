Imports System.IO
Imports System.Windows.Forms
Imports WindowsApplication1
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real form_main as its user does: fills its controls, presses its toolbar buttons and
''' reads what came back.
''' </summary>
Public Class FormMainTests

    ''' <summary>
    ''' Two 79-character separators the preview is expected to use: Rule frames each section and its
    ''' heading, and Line divides the groups of fields within a section.
    ''' </summary>
    Private Shared ReadOnly Rule As String = New String("="c, 79)
    Private Shared ReadOnly Line As String = New String("-"c, 79)

    ''' <summary>
    ''' Controls.Find with True searches all nested containers, so fields inside tab pages are
    ''' found. It takes the first match, and fails with an index error when no control has that
    ''' name.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Toolbar items are not controls, so they are looked up by name in the ToolStrip's Items
    ''' collection.
    ''' </summary>
    Private Shared Function Button(form As Form, name As String) As ToolStripItem
        Return Find(Of ToolStrip)(form, "ToolStrip1").Items(name)
    End Function

    ''' <summary>
    ''' Presses Save and answers each dialog that it opens as a user would: the file name is typed
    ''' into the save dialog, and every dialog, the question whether to replace the file included,
    ''' gets its accept button, or its cancel button when cancel is set. Returns how many dialogs
    ''' opened.
    ''' </summary>
    Private Shared Function Save(form As Form, fileName As String, Optional cancel As Boolean = False) As Integer
        ' The timer ticks every 100 ms while a dialog stays open, so each dialog handled goes here
        ' and is answered only once.
        Dim answered As New List(Of Form)
        ' A Windows Forms timer ticks on the UI thread. The modal loop started inside PerformClick
        ' keeps pumping messages, so the handler runs while this method is still blocked in the
        ' click.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' The file dialogs are managed Forms here, so they show up in OpenForms with
                    ' Modal set.
                    For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not answered.Contains(f)).ToList()
                        answered.Add(dialog)
                        ' The save dialog's file name box is recognised by the default name it
                        ' offers. Only combo boxes placed directly on the dialog are searched.
                        For Each box In dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.Text = "Readme.txt")
                            box.Text = fileName
                        Next
                        ' The cancel flag applies to every dialog, including the question whether
                        ' to replace the file.
                        Dim choice As IButtonControl = If(cancel, dialog.CancelButton, dialog.AcceptButton)
                        ' The click is posted to the dialog's message queue rather than made here,
                        ' so it runs after this tick handler returns.
                        dialog.BeginInvoke(New MethodInvoker(AddressOf choice.PerformClick))
                    Next
                End Sub
            ' The timer must start before the click, because PerformClick does not return until
            ' every dialog it opened has closed.
            timer.Start()
            Button(form, "tstrip_save").PerformClick()
        End Using
        ' For example, saving over an existing file opens the save dialog and then the replace
        ' question, giving 2. A cancelled save gives 1, and an empty preview gives 0.
        Return answered.Count
    End Function

    ''' <summary>
    ''' Show raises Load and leaves the form modeless, so the test keeps control after this call.
    ''' </summary>
    Private Shared Function NewForm() As form_main
        Dim form As New form_main()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub Start_ShowsTheFourTabsAndTheToolbarWithSaveDisabled()
        Using form = NewForm()
            Assert.True(form.Visible)
            Assert.Equal({"General Information", "Build Information", "Copyright / Permissions", "Preview / Edit Readme"},
                         Find(Of TabControl)(form, "TabControl1").TabPages.Cast(Of TabPage)().Select(Function(p) p.Text))
            Assert.Equal({"Exit", "Save created Readme", "Create Readme", "About"},
                         Find(Of ToolStrip)(form, "ToolStrip1").Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
            ' Save starts disabled until a readme has been created.
            Assert.False(Button(form, "tstrip_save").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CreateReadme_WritesTheFieldsOfAllTabsIntoThePreviewAndEnablesSave()
        Using form = NewForm()
            Find(Of TextBox)(form, "txt_trackname").Text = "Oval"
            Find(Of NumericUpDown)(form, "num_lenght").Value = 1200
            Find(Of TextBox)(form, "txt_author").Text = "Ann"
            Find(Of TextBox)(form, "txt_authoremail").Text = "ann@example.org"
            Find(Of TextBox)(form, "txt_authorhomepage").Text = "example.org"
            Find(Of TextBox)(form, "txt_authorinfo").Text = "Builder"
            Find(Of TextBox)(form, "txt_filename").Text = "oval.trk"
            Find(Of TextBox)(form, "txt_version").Text = "1.0"
            Dim releasedate = Find(Of DateTimePicker)(form, "dtpick_releasedate")
            releasedate.Value = New Date(2026, 5, 1)
            Find(Of ComboBox)(form, "combo_requirements").Text = "GeneRally 1.05"
            Find(Of TextBox)(form, "txt_description").Text = "Fast"
            ' The history grid takes a date cell and a description cell per row.
            Find(Of DataGridView)(form, "historygrid").Rows.Add("01.05.2026", "First release")
            Find(Of TextBox)(form, "txt_programs").Text = "TrackEd"
            Find(Of NumericUpDown)(form, "num_buildtime").Value = 12
            Find(Of TextBox)(form, "txt_knownbugs").Text = "none"
            Find(Of NumericUpDown)(form, "num_objects").Value = 40
            Find(Of TextBox)(form, "txt_additionalinfo").Text = "night"
            Find(Of CheckBox)(form, "check_addons").Checked = True

            Button(form, "tstrip_createreadme").PerformClick()

            ' The expected readme is joined with vbNewLine. Each section ends with Rule followed
            ' by two empty lines. The release date is read back from the picker's own Text, so its
            ' display format does not matter here. With only check_addons set, the permission
            ' sentences are "MAY use" and "MAY NOT distribute".
            Dim expected = String.Join(vbNewLine, {
                Rule, "# General Information", Rule,
                "Track Name       | Oval", "Track Lenght     | 1200", Line,
                "Author           | Ann", "Author Email     | ann@example.org", "Author Homepage  | example.org", "Author Info      | Builder", Line,
                "File Name        | oval.trk", "File Version     | 1.0", "Release Date     | " & releasedate.Text, "Requirements     | GeneRally 1.05", Line,
                "Description      | Fast", Rule, "", "",
                Rule, "# Build Information", Rule,
                "Programs used    | TrackEd", "Build time       | 12", "Known Bugs       | none", "Objects          | 40", Line,
                "Additional Infos | night", Line,
                "Version History", "01.05.2026       | First release", Rule, "", "",
                Rule, "# Copyright & Permissions", Rule,
                "You MAY use this files as a base to build additional addons.", "You MAY NOT distribute this addon.", "",
                Rule})
            ' The whole preview must match exactly, separators and blank lines included.
            Assert.Equal(expected, Find(Of TextBox)(form, "txt_preview").Text)
            ' Creating a readme is what enables Save.
            Assert.True(Button(form, "tstrip_save").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CreateReadme_HistoryCutsDatesAndEndsAtTheFirstRowWithoutDescription()
        Using form = NewForm()
            Dim history = Find(Of DataGridView)(form, "historygrid")
            ' Only the first ten characters of a date cell are expected in the preview, so the
            ' suffix after them is dropped.
            history.Rows.Add("01.05.2026 (beta)", "First release")
            ' A row with an empty description ends the history, so the row after it must not
            ' appear.
            history.Rows.Add("02.05.2026", "")
            history.Rows.Add("03.05.2026", "Left out")

            Button(form, "tstrip_createreadme").PerformClick()

            Dim preview = Find(Of TextBox)(form, "txt_preview").Text
            Assert.Contains("Version History" & vbNewLine & "01.05.2026       | First release" & vbNewLine & Rule, preview)
            Assert.DoesNotContain("Left out", preview)
        End Using
    End Sub

    ''' <summary>
    ''' The use sentence follows check_addons alone. The distribute sentence reads "MAY NOT" when
    ''' check_distribute is clear; otherwise check_includereadme decides whether it asks for the
    ''' readme to be kept intact.
    ''' </summary>
    <Theory>
    <InlineData(True, True, True, "You MAY use this files as a base to build additional addons.", "You MAY distribute this addon if you include this Readme intact.")>
    <InlineData(False, True, False, "You MAY NOT use this files as a base to build additional addons.", "You MAY distribute this addon.")>
    <InlineData(False, False, True, "You MAY NOT use this files as a base to build additional addons.", "You MAY NOT distribute this addon.")>
    Public Sub CreateReadme_PermissionsFollowTheCheckBoxes(addons As Boolean, distribute As Boolean, includereadme As Boolean, useSentence As String, distributeSentence As String)
        Using form = NewForm()
            Find(Of CheckBox)(form, "check_addons").Checked = addons
            Find(Of CheckBox)(form, "check_distribute").Checked = distribute
            Find(Of CheckBox)(form, "check_includereadme").Checked = includereadme

            Button(form, "tstrip_createreadme").PerformClick()

            ' The permissions section ends with its two sentences, an empty line and a closing
            ' Rule.
            Assert.EndsWith(Rule & vbNewLine & useSentence & vbNewLine & distributeSentence & vbNewLine & vbNewLine & Rule,
                            Find(Of TextBox)(form, "txt_preview").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Save_WritesThePreviewAsEditedOverTheChosenFile()
        ' GetTempFileName creates the file. Longer text is then written into it, so a save that
        ' did not replace the whole content would leave a tail behind.
        Dim fileName = Path.GetTempFileName()
        File.WriteAllText(fileName, "an older and longer readme that must not stay")
        Using form = NewForm()
            Button(form, "tstrip_createreadme").PerformClick()
            Dim preview = Find(Of TextBox)(form, "txt_preview")
            preview.Text &= vbNewLine & "Edited by hand"

            Save(form, fileName)

            ' The saved file is the edited preview plus one trailing Environment.NewLine.
            Assert.Equal(preview.Text & Environment.NewLine, File.ReadAllText(fileName))
        End Using
        ' The file is deleted only after the assertions pass.
        File.Delete(fileName)
    End Sub

    <Fact>
    Public Sub Save_WritesNothingForAnEmptyPreviewOrACancelledDialog()
        ' A fresh GUID name gives a path that does not exist yet.
        Dim fileName = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Using form = NewForm()
            Button(form, "tstrip_createreadme").PerformClick()
            ' This first save creates the file, and the dialog then remembers it for the next
            ' save.
            Save(form, fileName)
            File.Delete(fileName)

            ' The dialog still offers the last file, so a cancel that saved would bring it back.
            Assert.Equal(1, Save(form, fileName, cancel:=True))
            Assert.False(File.Exists(fileName))

            Find(Of TextBox)(form, "txt_preview").Text = ""
            ' With an empty preview, Save opens no dialog at all and so writes nothing.
            Assert.Equal(0, Save(form, fileName))
            Assert.False(File.Exists(fileName))
        End Using
    End Sub

    <Fact>
    Public Sub About_OpensTheAboutWindowNamingTheProgram()
        Using form = NewForm()
            Button(form, "tstrip_about").PerformClick()

            ' Single also checks that exactly one About window is open.
            Dim about = Application.OpenForms.OfType(Of form_about)().Single()
            Assert.True(about.Visible)
            Assert.Equal("About", about.Text)
            ' form_about copies the main window's title into its label when it loads.
            Assert.Equal(form.Text, Find(Of Label)(about, "lbl_program").Text)
            ' The About window is modeless, since PerformClick returned with it still visible.
            ' Closing it keeps later tests from finding it in OpenForms.
            about.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Exit ends the whole process, so this starts the program as its user does, under the same
    ''' display, and presses Exit with xdotool.
    ''' </summary>
    <Fact>
    Public Sub Exit_EndsTheProgram()
        ' The program is expected to sit next to the test assembly.
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "App.exe")
        ' Exit would end the test process too, so the program runs in a separate mono process.
        Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Try
                ' xdotool waits until a visible window with that title exists, waits one second,
                ' then clicks 12 pixels in from its top-left corner. The Start test shows Exit is
                ' the first toolbar item, which should sit at that point.
                Dim xdotool = Process.Start(New ProcessStartInfo("xdotool", "search --sync --onlyvisible --name ""GeneRally Track Readme Creator"" sleep 1 mousemove --window %1 12 12 click 1") With {.UseShellExecute = False})
                Assert.True(xdotool.WaitForExit(60000))
                ' The program has to end by itself within 30 seconds of the click.
                Assert.True(program.WaitForExit(30000))
            Finally
                ' If the click failed, the program is killed so it does not outlive the test.
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

End Class
