''' <summary>
''' Shows each vertical track bar's value in its paired label as the bar moves, and on Button1
''' passes a short record built from VTrackBar5's value to Write. The pairings are not in numeric
''' order: for example, VTrackBar5 shows in Label23 and VTrackBar6 in Label1.
''' </summary>
Public Class pointcreator

    Private Sub VTrackBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar2.ValueChanged
        Label38.Text = VTrackBar2.Value
        ' Update repaints the label at once, so it keeps pace while the bar is dragged.
        Label38.Update()
    End Sub

    Private Sub VTrackBar7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar7.ValueChanged
        Label40.Text = VTrackBar7.Value
        Label40.Update()

    End Sub

    Private Sub VTrackBar8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar8.ValueChanged
        Label43.Text = VTrackBar8.Value
        Label43.Update()
    End Sub

    Private Sub VTrackBar10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar10.ValueChanged
        Label37.Text = VTrackBar10.Value
        Label37.Update()
        ' Unlike the other handlers, this one also repaints Form1's default instance.
        Form1.Update()
    End Sub

    Private Sub VTrackBar5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar5.ValueChanged
        Label23.Text = VTrackBar5.Value
        Label23.Update()
    End Sub

    Private Sub VTrackBar9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar9.ValueChanged
        Label16.Text = VTrackBar9.Value
        Label16.Update()
    End Sub

    Private Sub VTrackBar4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar4.ValueChanged
        Label14.Text = VTrackBar4.Value
        Label14.Update()
    End Sub

    Private Sub VTrackBar6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar6.ValueChanged
        Label1.Text = VTrackBar6.Value
        Label1.Update()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Every field ends in vbCr, including the last; a bar value of 40 gives #2, 902 and 40,
        ' each followed by a carriage return.
        Write("#2" & vbCr & 902 & vbCr & VTrackBar5.Value & vbCr)


    End Sub
End Class
