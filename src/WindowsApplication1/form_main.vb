' Builds a plain-text readme for a track addon from the form's inputs and lets the user save it to
' a file. The create handler assembles the permission sentences from the checkboxes, then rewrites
' the preview textbox with general, build, version-history and permission sections. The save
' handler writes whatever the preview holds. Because it is enabled only at the end of the create
' handler, the normal order is create first, then save.
Namespace WindowsApplication1
Public Class form_main

    'Close App
    Private Sub tstrip_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrip_close.Click
        End
    End Sub

    ''' <summary>
    ''' Each click rebuilds the whole preview from the current field values, so earlier edits in the
    ''' preview box are discarded.
    ''' </summary>
    Private Sub tstrip_createreadme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrip_createreadme.Click

        'define vars
        Dim permissions As String = ""
        ' Row index into the history grid; rows are read from 0 upward.
        Dim i As Integer = 0

        'create permission text
        If check_addons.Checked = True Then
            permissions = permissions + "You MAY use this files as a base to build additional addons." + vbNewLine
        Else
            permissions = permissions + "You MAY NOT use this files as a base to build additional addons." + vbNewLine
        End If

        ' With distribute and include-readme both checked this yields "You MAY distribute this
        ' addon if you include this Readme intact." followed by a newline. The include-readme box
        ' has no effect when distribute is unchecked.
        If check_distribute.Checked = True Then
            permissions = permissions + "You MAY distribute this addon"
            If check_includereadme.Checked = True Then
                permissions = permissions + " if you include this Readme intact"
            End If
            permissions = permissions + "." + vbNewLine
        Else
            permissions = permissions + "You MAY NOT distribute this addon." + vbNewLine
        End If

        'Reset Preview
        txt_preview.Text = ""

        'general infos
        txt_preview.Text += "===============================================================================" + vbNewLine
        txt_preview.Text += "# General Information" + vbNewLine
        txt_preview.Text += "===============================================================================" + vbNewLine
        ' Every label is padded to 17 characters before the "| " separator, so all values start in
        ' the same column.
        txt_preview.Text += "Track Name       | " + txt_trackname.Text + vbNewLine
        txt_preview.Text += "Track Lenght     | " + num_lenght.Text + vbNewLine
        txt_preview.Text += "-------------------------------------------------------------------------------" + vbNewLine
        txt_preview.Text += "Author           | " + txt_author.Text + vbNewLine
        txt_preview.Text += "Author Email     | " + txt_authoremail.Text + vbNewLine
        txt_preview.Text += "Author Homepage  | " + txt_authorhomepage.Text + vbNewLine
        txt_preview.Text += "Author Info      | " + txt_authorinfo.Text + vbNewLine
        txt_preview.Text += "-------------------------------------------------------------------------------" + vbNewLine
        txt_preview.Text += "File Name        | " + txt_filename.Text + vbNewLine
        txt_preview.Text += "File Version     | " + txt_version.Text + vbNewLine
        txt_preview.Text += "Release Date     | " + dtpick_releasedate.Text + vbNewLine
        txt_preview.Text += "Requirements     | " + combo_requirements.Text + vbNewLine
        txt_preview.Text += "-------------------------------------------------------------------------------" + vbNewLine
        txt_preview.Text += "Description      | " + txt_description.Text + vbNewLine
        txt_preview.Text += "===============================================================================" + vbNewLine
        txt_preview.Text += vbNewLine + vbNewLine
        txt_preview.Text += "===============================================================================" + vbNewLine
        txt_preview.Text += "# Build Information" + vbNewLine
        txt_preview.Text += "===============================================================================" + vbNewLine
        txt_preview.Text += "Programs used    | " + txt_programs.Text + vbNewLine
        ' The numeric up-down Value is a number, so it is joined with & to convert it to text; +
        ' with a string and a number would attempt numeric addition.
        txt_preview.Text += "Build time       | " & num_buildtime.Value & vbNewLine
        txt_preview.Text += "Known Bugs       | " + txt_knownbugs.Text + vbNewLine
        txt_preview.Text += "Objects          | " & num_objects.Value & vbNewLine
        txt_preview.Text += "-------------------------------------------------------------------------------" + vbNewLine
        txt_preview.Text += "Additional Infos | " + txt_additionalinfo.Text + vbNewLine
        txt_preview.Text += "-------------------------------------------------------------------------------" + vbNewLine
        txt_preview.Text += "Version History" + vbNewLine

        'add History
        Do Until historygrid.Item(1, i).Value = ""
            ' Only the first 10 characters of the first column are kept, and 7 spaces are added to
            ' make 17, matching the label width above. A cell such as "2011-05-01 12:00" becomes
            ' "2011-05-01" followed by the padding. The loop stops at the first row whose second
            ' column is empty.
            txt_preview.Text &= Mid(historygrid.Item(0, i).Value, 1, 10) & "       | " & historygrid.Item(1, i).Value & vbNewLine
            i = i + 1
        Loop

        txt_preview.Text += "===============================================================================" + vbNewLine
        txt_preview.Text += vbNewLine + vbNewLine
        txt_preview.Text += "===============================================================================" + vbNewLine
        txt_preview.Text += "# Copyright & Permissions" + vbNewLine
        txt_preview.Text += "===============================================================================" + vbNewLine
        txt_preview.Text += permissions + vbNewLine
        ' The final rule has no trailing vbNewLine; the save handler's WriteLine adds one when
        ' writing to disk.
        txt_preview.Text += "==============================================================================="

        'enable save button
        tstrip_save.Enabled = True

    End Sub


    ''' <summary>
    ''' Writes the preview text as it currently stands, including any manual edits made after it was
    ''' generated.
    ''' </summary>
    Private Sub tstrip_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrip_save.Click
        Dim output As System.IO.StreamWriter

        'Checl if there is any data
        If txt_preview.Text <> "" Then

            'Show savedialog
            Dim result As System.Windows.Forms.DialogResult = savedialog.ShowDialog()

            'Check if the name was empty or the save dialog was canceled.
            If result = System.Windows.Forms.DialogResult.OK AndAlso savedialog.FileName <> "" Then
                ' Passing False as the append flag overwrites an existing file of the same name
                ' instead of adding to it.
                output = New System.IO.StreamWriter(savedialog.FileName, False)
                output.WriteLine(txt_preview.Text)
                output.Flush()
                output.Close()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Shows the about form without blocking, so the main form stays usable while it is open.
    ''' </summary>
    Private Sub tstrip_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrip_about.Click
        'show about
        form_about.Show()
    End Sub

End Class
End Namespace
