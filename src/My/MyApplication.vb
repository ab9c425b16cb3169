' Runs when another copy of the application is started: brings the main form forward, then opens
' each command-line path in a new tab unless a tab's tag already equals that path.
Imports System.Threading, System.Globalization

Namespace My
Partial Class MyApplication
    Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
        If frmMain.NotifyIcon1.Visible Then
            Try
                frmMain.Show()
                frmMain.WindowState = FormWindowState.Maximized
                frmMain.NotifyIcon1.Visible = False
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            frmMain.Show()
        End If
        For Each item In e.CommandLine
            For Each itm In frmMain.FATabS.Items
                If itm.tag = item Then
                    ' A matching tab tag skips the new tab and the open_File call for this path.
                    GoTo b
                End If
            Next
            frmMain.New_TAB()
            open_File(return_rtb, item)
b:
        Next

    End Sub
End Class
End Namespace
