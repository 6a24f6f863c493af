Imports System.Data.OleDb

''' <summary>
''' Form4 sets BianJi before calling Show, and Form2_Load reads it only once, so changing it later
''' does not change how an open window behaves.
''' </summary>
Public Class Form2
    Public BianJi As Boolean '抽奖设置可编辑,查看抽奖数据只读

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.ReadOnly = Not BianJi
        DataGridView1.AllowUserToAddRows = BianJi
        DataGridView1.AllowUserToDeleteRows = BianJi
        CheckBox1.Enabled = BianJi
        Button1.Visible = BianJi

        Dim cn As New OleDbConnection
        cn.ConnectionString = Form7.DB_CnStr()
        cn.Open()
        ' Rows.Add fills cells by position, so the grid's columns must stay in the order Q8, Q0,
        ' Q4, Q5. On the shipped data the first row becomes "1,特等奖,1,0".
        Dim rd As OleDbDataReader = New OleDbCommand("select * from jiangxiang order by Q8 asc", cn).ExecuteReader()
        While rd.Read()
            DataGridView1.Rows.Add(rd("Q8"), rd("Q0"), rd("Q4"), rd("Q5"))
        End While
        rd.Close()
        rd = New OleDbCommand("select * from qnbase where Q0=1", cn).ExecuteReader()
        ' Only the first qnbase row with Q0=1 is read. If Q22 is null, the checkbox keeps its
        ' designer state. Any value other than "0" clears it.
        If rd.Read() AndAlso Not IsDBNull(rd("Q22")) Then
            CheckBox1.Checked = (rd("Q22") = "0")
        End If
        rd.Close()
        cn.Close()
        cn = Nothing
    End Sub

    '保存: 奖项表按表格重写, Q22 "0" 为启动时直接打开抽奖界面
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Every row is checked before anything is written, so one bad cell leaves both tables as
        ' they were. An empty cell becomes "" and fails TryParse. Q0 is not checked and may be
        ' blank.
        For Each row As DataGridViewRow In DataGridView1.Rows
            For Each col As DataGridViewColumn In New DataGridViewColumn() {Q8, Q4, Q5}
                If Not row.IsNewRow AndAlso Not Integer.TryParse(row.Cells(col.Index).Value & "", Nothing) Then
                    MsgBox(col.HeaderText & "必须是整数")
                    Exit Sub
                End If
            Next
        Next

        Dim cn As New OleDbConnection
        cn.ConnectionString = Form7.DB_CnStr()
        cn.Open()
        ' Deleting first and then inserting each non-placeholder row makes jiangxiang hold exactly
        ' the grid's rows. Rows removed from the grid are gone after saving.
        Dim cmd As New OleDbCommand("delete from jiangxiang", cn)
        cmd.ExecuteNonQuery()
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Not row.IsNewRow Then
                cmd = New OleDbCommand("insert into jiangxiang (Q8, Q0, Q4, Q5) values (?, ?, ?, ?)", cn)
                ' CInt cannot fail here because the loop above has already parsed each of these
                ' cells. The values are added in the same order as the ? marks.
                cmd.Parameters.AddWithValue("?", CInt(row.Cells(Q8.Index).Value))
                cmd.Parameters.AddWithValue("?", row.Cells(Q0.Index).Value & "")
                cmd.Parameters.AddWithValue("?", CInt(row.Cells(Q4.Index).Value))
                cmd.Parameters.AddWithValue("?", CInt(row.Cells(Q5.Index).Value))
                cmd.ExecuteNonQuery()
            End If
        Next
        cmd = New OleDbCommand("update qnbase set [q22]=? where [q0]=1", cn)
        ' Ticked stores "0", unticked stores "1".
        cmd.Parameters.AddWithValue("?", IIf(CheckBox1.Checked, "0", "1"))
        cmd.ExecuteNonQuery()
        cn.Close()
        cn = Nothing
        MsgBox("保存成功")
    End Sub
End Class
