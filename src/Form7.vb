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
        Try
            ' Only the row with q0 = 1 is updated, with a new random salt. OleDb binds ? by
            ' position, not by name.
            Dim salt(15) As Byte
            Security.Cryptography.RandomNumberGenerator.Create().GetBytes(salt)
            cmd = New OleDbCommand("update qnbase set [q18]=? where [q0]=1", cn)
            cmd.Parameters.AddWithValue("?", HashMiMa(T18a.Text, Convert.ToBase64String(salt)))
            cmd.ExecuteNonQuery()
            MsgBox("恭喜您，修改密码成功。")
        Finally
            cn.Close()
        End Try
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
        Try
            ' An empty key needs its own query, because an empty password is stored as it is and
            ' may also be null.
            If (mKey = "") Then
                cmd = New OleDbCommand("select * from qnbase where Q18 is null or Q18=''", cn)
            Else
                cmd = New OleDbCommand("select * from qnbase where [q0]=1", cn)
            End If
            Dim rd As OleDbDataReader
            rd = cmd.ExecuteReader
            ' Returns 0 when the key matches the stored password, 1 otherwise.
            If (rd.Read) AndAlso HashMiMa(mKey, rd("Q18") & "") = rd("Q18") & "" Then
                mKey = 0
            Else
                mKey = 1
            End If
            rd.Close()
        Finally
            cn.Close()
        End Try
        cn = Nothing
        Return mKey
    End Function

    ''' <summary>
    ''' Q18 holds "salt:hash", both base64, the hash being PBKDF2-SHA256 of the password. The salt is
    ''' the part of saltOrStored before ":". An empty password, or a stored value without a 24-character
    ''' salt (a password saved before hashing), is returned as it is, so it still compares.
    ''' </summary>
    Public Function HashMiMa(ByVal mKey As String, ByVal saltOrStored As String) As String
        Dim salt As String = Split(saltOrStored, ":")(0)
        If (mKey = "" Or Len(salt) <> 24) Then Return mKey
        Dim kdf As New Security.Cryptography.Rfc2898DeriveBytes(mKey, Convert.FromBase64String(salt), 100000, Security.Cryptography.HashAlgorithmName.SHA256)
        Return salt & ":" & Convert.ToBase64String(kdf.GetBytes(32))
    End Function

    '连接数据库
    Public Function DB_CnStr() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "./db.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
    End Function

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
