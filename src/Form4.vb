Public Class Form4

    ''' <summary>
    ''' The password is checked as Form7 checks the old one. After 登录抽奖设置 the prizes can be
    ''' edited; after 登录查看抽奖数据 they are only shown.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If (Form7.mima(T18.Text) = 1) Then
            MsgBox("密码错误")
        Else
            Form2.BianJi = (LTit.Text = "登录抽奖设置")
            Form2.Show()
            Me.Close()
        End If
    End Sub
End Class
