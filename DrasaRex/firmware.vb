''' <summary>
''' About window: the program's title and version and the firmware version of the connected lamp.
''' </summary>
Public Class firmware

    Private Sub firmware_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.Title & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & vbCrLf & _
                      "Lamp firmware version: " & Form1.frmver
    End Sub
End Class
