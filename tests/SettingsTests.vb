Imports 全能转盘抽奖

Public Class SettingsTests
    Inherits FormTest

    ''' <summary>Logs in through the launcher button (Button1 抽奖设置, Button5 查看抽奖数据).</summary>
    Private Shared Function Login(ByVal button As String, ByVal password As String) As List(Of String)
        ' Button1 on the launcher leads to an editable Form2, and Button5 leads to a read-only
        ' one. Both pass through Form4's password box.
        Part(Of Button)(Launcher(), button).PerformClick()
        Dim form = Opened(Of Form4)()
        Part(Of TextBox)(form, "T18").Text = password
        Return Boxes(AddressOf Part(Of Button)(form, "Button1").PerformClick)
    End Function

    ''' <summary>
    ''' The placeholder new row is skipped, and each row is turned into its cell values joined by
    ''' commas in column order.
    ''' </summary>
    Private Shared Function Rows(ByVal grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join(",", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))).ToArray()
    End Function

    ''' <summary>
    ''' Each entry is Q8, Q0, Q4, Q5 as loaded from the shipped jiangxiang table.
    ''' </summary>
    Private Shared ReadOnly Shipped As String() = {"1,特等奖,1,0", "2,一等奖,1,1", "3,二等奖,2,2", "4,三等奖,3,3"}

    <Fact>
    Public Sub WrongPasswordOpensNothing()
        ' A wrong password and an empty one both leave Form4 open and Form2 closed.
        Assert.Equal({"密码错误"}, Login("Button1", "2"))
        Assert.Equal({"密码错误"}, Login("Button1", ""))
        Assert.Null(Opened(Of Form2)())
        Assert.NotNull(Opened(Of Form4)())
    End Sub

    <Fact>
    Public Sub SavedPrizesAreTheOnlyOnesDrawn()
        ' Password "1" shows no box, closes Form4 and opens Form2.
        Assert.Empty(Login("Button1", "1"))
        Assert.Null(Opened(Of Form4)())
        Dim form = Opened(Of Form2)()
        Dim grid = Part(Of DataGridView)(form, "DataGridView1")
        Assert.Equal(Shipped, Rows(grid))
        grid.Rows.Clear()
        grid.Rows.Add(1, "电视", 1, 2)
        grid.Rows.Add(2, "水杯", 5, 1)
        Part(Of CheckBox)(form, "CheckBox1").Checked = True
        Assert.Equal({"保存成功"}, Boxes(AddressOf Part(Of Button)(form, "Button1").PerformClick))
        Assert.Equal("0", Sql("select Q22 from qnbase where Q0=1"))

        Dim draw As New Form6
        draw.Show()
        draw.ShowJX()
        ' ShowJX reads the saved rows. 电视 has Q5=2 and appears twice; 水杯 has Q5=1 and appears
        ' once, even though its Q4 is 5.
        Assert.Equal("电视_电视_水杯", Part(Of Label)(draw, "L2").Text)
    End Sub

    <Fact>
    Public Sub CountThatIsNotANumberIsRefused()
        Login("Button1", "1")
        Dim form = Opened(Of Form2)()
        ' Cell 2 is Q4, whose header is 奖品数量. The checkbox is ticked so the test can show that Q22
        ' was not written either.
        Part(Of DataGridView)(form, "DataGridView1").Rows(0).Cells(2).Value = "两个"
        Part(Of CheckBox)(form, "CheckBox1").Checked = True
        Assert.Equal({"奖品数量必须是整数"}, Boxes(AddressOf Part(Of Button)(form, "Button1").PerformClick))
        ' The refused save leaves Q4 at 1, which comes back as a Long, and Q22 at "1", even with
        ' the box ticked.
        Assert.Equal(1L, Sql("select Q4 from jiangxiang where Q8=1"))
        Assert.Equal("1", Sql("select Q22 from qnbase where Q0=1"))
    End Sub

    <Fact>
    Public Sub DataViewListsPrizesReadOnly()
        ' The data view shows the same rows but blocks editing, adding rows and saving.
        Login("Button5", "1")
        Dim form = Opened(Of Form2)()
        Dim grid = Part(Of DataGridView)(form, "DataGridView1")
        Assert.Equal(Shipped, Rows(grid))
        Assert.True(grid.ReadOnly)
        Assert.False(grid.AllowUserToAddRows)
        Assert.False(Part(Of Button)(form, "Button1").Visible)
    End Sub
End Class
