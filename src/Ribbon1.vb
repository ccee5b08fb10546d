' Handles clicks on the ribbon's buttons. The first three buttons each run a differently named
' macro through the Word application held by Globals.lmuaddin, and they do so only when at least
' one document is open. If the run throws, the exception is swallowed and Group4 is shown. Button4
' hides Group4 again and opens Form1 with its user guide's trouble flag set, while Button5 opens
' Form1 without setting it.
Partial Public Class Ribbon1
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button1.Click
        ' With zero open documents the click does nothing: no macro runs and Group4 keeps its
        ' current visibility.
        If Globals.lmuaddin.Application.Documents.Count > 0 Then
            Try
                Globals.lmuaddin.Application.Run("LMA")
            Catch ex As Exception
                Group4.Visible = True
            End Try
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button2.Click
        If Globals.lmuaddin.Application.Documents.Count > 0 Then
            Try
                Globals.lmuaddin.Application.Run("LMS")
            Catch ex As Exception
                Group4.Visible = True
            End Try
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button3.Click
        If Globals.lmuaddin.Application.Documents.Count > 0 Then
            Try
                Globals.lmuaddin.Application.Run("LMT")
            Catch ex As Exception
                Group4.Visible = True
            End Try
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button4.Click
        ' Hiding the group here means it reappears only after a later failed macro run.
        Group4.Visible = False
        Dim form As New Form1()
        ' The flag is set before Show, so it is already in place when the form appears.
        form.UserGuide1.trouble = True
        form.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button5.Click
        ' Each click creates a new Form1, so repeated clicks open separate windows.
        Dim form As New Form1()
        form.Show()
    End Sub
End Class
