Imports 全能转盘抽奖

Public Class LauncherTests
    Inherits FormTest

    <Fact>
    Public Sub StartShowsTrialTitleMachineCodeAndRegisterButton()
        ' With the shipped database, Show raises one trial message box. Q22 is not "0", so Form6
        ' stays closed.
        Dim form As New Form1
        Dim texts = Boxes(AddressOf form.Show)
        Assert.StartsWith("您正在使用的是全能随机图文王抽奖试用版", texts.Single())
        Assert.Equal("全能随机图文王抽奖软件4.1.0.1-试用版", form.Text)
        Assert.Equal(17, Part(Of TextBox)(form, "TKey").Text.Length)
        Assert.True(Part(Of Button)(form, "Button3").Visible)
        Assert.Null(Opened(Of Form6)())
    End Sub

    <Fact>
    Public Sub StartOpensDrawWindowWhenQ22IsZero()
        ' Setting Q22 to '0' before the launcher starts makes Form1 open Form6 by itself.
        Sql("update qnbase set Q22='0' where Q0=1")
        Launcher()
        Assert.NotNull(Opened(Of Form6)())
    End Sub

    <Fact>
    Public Sub WrongOrEmptySerialIsRefusedAndNotStored()
        Dim form = Launcher()
        Part(Of Button)(form, "Button3").PerformClick()
        Assert.True(Part(Of Panel)(form, "Panel2").Visible)
        ' Each refused serial must give exactly one error box and leave Q19 null. The title keeps
        ' its trial text afterwards.
        For Each serial In {"00-00-00-00-00-00", ""}
            Part(Of TextBox)(form, "TCDKey").Text = serial
            Dim texts = Boxes(AddressOf Part(Of Button)(form, "BKey").PerformClick)
            Assert.StartsWith("您输入的序列号有误", texts.Single())
            Assert.IsType(Of DBNull)(Sql("select Q19 from qnbase where Q0=1"))
        Next
        Assert.Equal("全能随机图文王抽奖软件4.1.0.1-试用版", form.Text)
    End Sub

    <Fact>
    Public Sub FifthLauncherClickShowsRegistrationPanelInTrialCopy()
        Dim form = Launcher()
        ' Four clicks spread over Button4 and Button2 leave Panel2 hidden. The fifth click, on
        ' Button4, shows it and hides Button3.
        Dim clicks = {"Button4", "Button2", "Button4", "Button4"}
        For Each name In clicks
            Part(Of Button)(form, name).PerformClick()
        Next
        Assert.False(Part(Of Panel)(form, "Panel2").Visible)
        Part(Of Button)(form, "Button4").PerformClick()
        Assert.True(Part(Of Panel)(form, "Panel2").Visible)
        Assert.False(Part(Of Button)(form, "Button3").Visible)
    End Sub
End Class
