Public Class DialogBds
    ''' <summary>
    ''' Lists the stored expressions Formula0 to Formula9 as "[n]" and the text; 确定 hands the
    ''' chosen one to CalculatorForm.Expression, which stays "" otherwise.
    ''' </summary>
    Private Function Bds(ByVal n As Integer) As String
        Return My.Settings("Formula" & n)
    End Function
    Private Sub DialogBds_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        CalculatorForm.Expression = ""
        ListBds.Items.Clear()
        For n As Integer = 0 To 9
            ListBds.Items.Add("[" & n & "]" & Bds(n))
        Next
        ListBds.SelectedIndex = 0
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If ListBds.SelectedIndex >= 0 Then CalculatorForm.Expression = Bds(ListBds.SelectedIndex)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
