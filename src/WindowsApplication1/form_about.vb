Namespace WindowsApplication1
''' <summary>
''' About window: names the program and its version as the main window's title gives them.
''' </summary>
Public Class form_about

    Private Sub form_about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'show name and version
        lbl_program.Text = form_main.Text
    End Sub

End Class
End Namespace
