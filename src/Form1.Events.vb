' Handles the form's UI events: generation runs under a wait cursor, the copy button puts the
' shown image on the clipboard, two labels open web pages, and portraits load when the form loads;
' a helper bolds text in the content box.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Disable Warning IDE1006 ' Naming Styles
    Private Sub bold(ByVal toBold As String)
#Enable Warning IDE1006 ' Naming Styles
        ' Find returns -1 when the text is absent; otherwise only the first match is selected and
        ' bolded.
        If (contentBox.Find(toBold) <> -1) Then
            contentBox.SelectionStart = contentBox.Find(toBold)
            contentBox.SelectionLength = toBold.Length
            ' The bold font is built from the box's base font, so other styling on that selection
            ' is replaced.
            contentBox.SelectionFont = New Font(contentBox.Font, FontStyle.Bold)
        End If
    End Sub

#Disable Warning IDE1006 ' Naming Styles
    Private Sub linklbl_Click(sender As Object, e As EventArgs) Handles linklbl.Click
#Enable Warning IDE1006 ' Naming Styles
        Process.Start("http://studio.example/")
    End Sub

#Disable Warning IDE1006 ' Naming Styles
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
#Enable Warning IDE1006 ' Naming Styles
        Process.Start("http://generators.example/")
    End Sub

#Disable Warning IDE1006 ' Naming Styles
    Private Sub genBtn_Click(sender As Object, e As EventArgs) Handles genBtn.Click
#Enable Warning IDE1006 ' Naming Styles
        Cursor = Cursors.WaitCursor
        genChar()
        Cursor = Cursors.Default
    End Sub

#Disable Warning IDE1006 ' Naming Styles
    Private Sub copyBtn_Click(sender As Object, e As EventArgs) Handles copyBtn.Click
#Enable Warning IDE1006 ' Naming Styles
        ' With no image shown, nothing is copied and the clipboard keeps its contents.
        If imgBox.Image IsNot Nothing Then
            Clipboard.SetImage(imgBox.Image)
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loadPortraits()
    End Sub

End Class
