Imports System.Data.OleDb

Public Class Form7

    ''' <summary>
    ''' Both new entries must match before the old password is checked, and nothing is written
    ''' unless both checks pass.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If (T18a.Text <> T18b.Text) Then
            MsgBox("两次输入的新密码不一致")
        ElseIf (mima(T18.Text) = 1) Then
            MsgBox("原密码错误")
        Else
            EditMiMa()
        End If
    End Sub
    '输入修改后的密码
    Public Sub EditMiMa()
        Dim cmd As OleDbCommand
        Dim cn As OleDbConnection
        cn = New OleDbConnection
        cn.ConnectionString = DB_CnStr()
        cn.Open()

        cmd = New OleDbCommand()
        Dim Str As String
        ' Only the row with q0 = 1 is updated. OleDb binds ? by position, not by name.
        Str = "update qnbase set [q18]=? where [q0]=1"
        cmd = New OleDbCommand(Str, cn)
        cmd.Parameters.AddWithValue("?", T18a.Text)
        cmd.ExecuteNonQuery()
        MsgBox("恭喜您，修改密码成功。")

        cn.Close()
        cn = Nothing
        Me.Close()
    End Sub

    '检查/查询密码
    Public Function mima(ByVal mKey As String)
        Dim cmd As OleDbCommand
        Dim cn As OleDbConnection
        cn = New OleDbConnection
        cn.ConnectionString = DB_CnStr()
        cn.Open()
        ' An empty key needs its own query, because Q18=? with "" does not match a null Q18.
        If (mKey = "") Then
            cmd = New OleDbCommand("select * from qnbase where Q18 is null or Q18=''", cn)
        Else
            cmd = New OleDbCommand("select * from qnbase where Q18=?", cn)
            cmd.Parameters.AddWithValue("?", mKey)
        End If
        Dim rd As OleDbDataReader
        rd = cmd.ExecuteReader
        ' Returns 0 when any qnbase row matches, 1 otherwise.
        If (rd.Read) Then
            mKey = 0
        Else
            mKey = 1
        End If
        rd.Close()
        cn.Close()
        cn = Nothing
        Return mKey
    End Function

    '连接数据库
    Public Function DB_CnStr() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "./db.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
    End Function

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
