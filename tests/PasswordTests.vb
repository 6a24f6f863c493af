Imports 全能转盘抽奖

Public Class PasswordTests
    Inherits FormTest

    ''' <summary>Opens Form7 through the launcher's 修改密码 and fills its three boxes.</summary>
    Private Shared Function ChangePassword(ByVal old As String, ByVal first As String, ByVal second As String) As List(Of String)
        ' Each call builds a new launcher and opens Form7 from its Button4. Calls within one test
        ' therefore share only the database.
        Part(Of Button)(Launcher(), "Button4").PerformClick()
        Dim form = Opened(Of Form7)()
        Part(Of TextBox)(form, "T18").Text = old
        Part(Of TextBox)(form, "T18a").Text = first
        Part(Of TextBox)(form, "T18b").Text = second
        Return Boxes(AddressOf Part(Of Button)(form, "Button1").PerformClick)
    End Function

    <Fact>
    Public Sub MismatchedOrWrongOldPasswordWritesNothing()
        Dim stored = Sql("select Q18 from qnbase where Q0=1")
        ' The first call gives the right old password, "1", yet is refused for the mismatch. The
        ' second is refused for the old password alone. Q18 must match its starting value after
        ' both.
        Assert.Equal({"两次输入的新密码不一致"}, ChangePassword("1", "abc", "abd"))
        Assert.Equal({"原密码错误"}, ChangePassword("2", "abc", "abc"))
        Assert.Equal(stored, Sql("select Q18 from qnbase where Q0=1"))
    End Sub

    <Fact>
    Public Sub RightOldPasswordStoresTheNewOne()
        ' Q18 must not contain the new password as plain text. After the change, "1" is refused
        ' and "abc" is accepted, so the stored value is what later checks compare against.
        Assert.Equal({"恭喜您，修改密码成功。"}, ChangePassword("1", "abc", "abc"))
        Assert.DoesNotContain("abc", CStr(Sql("select Q18 from qnbase where Q0=1")))
        Assert.Null(Opened(Of Form7)())
        Assert.Equal({"原密码错误"}, ChangePassword("1", "x", "x"))
        Assert.Equal({"恭喜您，修改密码成功。"}, ChangePassword("abc", "x", "x"))
    End Sub
End Class
