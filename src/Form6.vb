' Spins a wheel image and draws a weighted random prize from an Access table. Load builds a square
' bitmap and its Graphics once, and the ticks of Timer1 and Timer2 depend on them. Each tick adds
' a rotation to that Graphics' transform and redraws the wheel through it, so the turns build up
' across ticks and spins. B1, or Enter or Space, resets the counters and starts Timer1, which
' reads its step back from L1's text on every tick.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Public Class Form6
    Private bmp As Bitmap '一个图像实例，实际可视的图形
    Private bmpsize As Single 'bmp的宽度/高度的值
    Private gr As Graphics '一个画图的实例,你可以将它看成一个画布
    Private pb As Point  '转盘的中心点
    Private po As PointF 'bmp的原点偏移值
    Private ZhuanPan As Image '运行的转盘图像
    Private ZhuanPanSave As Bitmap '不动的转盘
    Private ZiTing As Integer  '当前旋转角度

    ''' <summary>
    ''' SJiaoDu is where the last spin left off, JJiaoDu where a spin must end, XJiaoDu the degrees
    ''' turned so far, QuanShu the extra full turns and ZhuanShu the starting step.
    ''' </summary>
    Private SJiaoDu As Double
    Private JJiaoDu As Double
    Private XJiaoDu As Double
    Private QuanShu As Integer
    Private ZhuanShu As Integer
    Private JiangPinStr As String
    Private JiangPinArr() As Object
    Private JiangPin As String

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Form6_Load
    End Sub

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Randomize() 'ShowJX的Rnd()每次启动都不同
        ZhuanPan = Image.FromFile(Application.StartupPath & "/images/zhuanpan.png")
        ZhuanPanSave = New Bitmap(ZhuanPan)
        bmpsize = Math.Sqrt(ZhuanPan.Width ^ 2 + ZhuanPan.Height ^ 2) '对角线长,转到任何角度都放得下
        ' A 300×400 image gives a diagonal of 500, so bmp is 500×500 and the wheel is drawn at
        ' (100, 50).
        bmp = New Bitmap(CInt(bmpsize), CInt(bmpsize))
        gr = Graphics.FromImage(bmp)
        po = New PointF((bmpsize - ZhuanPan.Width) / 2, (bmpsize - ZhuanPan.Height) / 2) '转盘在bmp中居中
        pb = New Point(bmpsize / 2, bmpsize / 2)
        gr.DrawImage(ZhuanPanSave, po.X, po.Y)
        PictureBox1.Image = bmp
    End Sub

    '回车或空格开始抽奖,Esc退出,F2显示或隐藏奖品图片
    Private Sub Form6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Space
                B1_Click(B1, EventArgs.Empty)
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                P2.Visible = Not P2.Visible
            Case Else
                ' Other keys return before SuppressKeyPress, so they still reach the focused
                ' control.
                Return
        End Select
        e.SuppressKeyPress = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The target is QuanShu turns plus the gap from SJiaoDu to JJiaoDu. Steps of ZhuanShu run
        ' up to the last multiple of ZhuanShu within the target, and then the step is halved. On
        ' the first spin the target is 1770, steps of 70 reach 1750, and then steps of 10, 5, 2,
        ' 1, 1 and 1 land on 1770.
        If XJiaoDu = ((QuanShu * 360 + (JJiaoDu - SJiaoDu)) \ ZhuanShu * ZhuanShu) Then
            L1.Text = (QuanShu * 360 + (JJiaoDu - SJiaoDu) - XJiaoDu) \ 2
        ElseIf XJiaoDu > ((QuanShu * 360 + (JJiaoDu - SJiaoDu)) \ ZhuanShu * ZhuanShu) Then
            L1.Text = CInt(L1.Text) \ 2
        End If
        If (L1.Text = 0) Then
            L1.Text = 1
        End If

        XJiaoDu = XJiaoDu + CInt(L1.Text)
        ' The transform is never reset, so each tick adds L1 degrees to all earlier rotation.
        gr.TranslateTransform(bmpsize / 2, bmpsize / 2) '把坐标中心点设在bmp中心
        gr.RotateTransform(CInt(L1.Text)) '旋转转盘
        gr.TranslateTransform(-bmpsize / 2, -bmpsize / 2) '让坐标中心点重新归位

        gr.Clear(Color.Transparent)  '清空bmp为透明色
        gr.DrawImage(ZhuanPanSave, po.X, po.Y) '描一幅新的图在bmp上
        PictureBox1.Image = bmp  '显示新图像

        '转盘停止的时候,关闭定时器
        If (XJiaoDu = (QuanShu * 360 + (JJiaoDu - SJiaoDu))) Then
            Timer1.Enabled = False
            B2.Text = XJiaoDu
            SJiaoDu = JJiaoDu
        End If
    End Sub '转盘转动1
    Private Sub B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click
        JJiaoDu = 330
        XJiaoDu = 0
        QuanShu = 4
        ZhuanShu = 70

        L1.Text = ZhuanShu '改变转速
        ZiTing = 0
        Timer1.Enabled = True '启动计时器开始旋转
    End Sub   '转盘转动2
    Private Sub B2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B2.Click
        L1.Text = 90
        ZiTing = 1

        Dim o As New Random
        L1.Text = o.NextDouble '改变转速
        ShowJX()
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        '转盘转动2
        ZiTing -= 1  '计算当前旋转角度
        ' ZiTing is reset to 50 before RotateTransform runs, so the tick that stops Timer2 rotates
        ' by 50.
        If (ZiTing <= 0) Then
            Timer2.Enabled = False '关闭定时器
            ZiTing = 50 '设置下次初始的旋转速度
        End If
        gr.TranslateTransform(bmpsize / 2, bmpsize / 2) '把坐标中心点设在bmp中心
        gr.RotateTransform(ZiTing) '旋转转盘
        gr.TranslateTransform(-bmpsize / 2, -bmpsize / 2) '让坐标中心点重新归位

        gr.Clear(Color.Transparent)  '清空bmp为透明色
        gr.DrawImage(ZhuanPanSave, po.X, po.Y) '描一幅新的图在bmp上
        PictureBox1.Image = bmp  '显示新图像
    End Sub

    '随机显示奖项
    Public Sub ShowJX()
        JiangPinStr = ""
        Dim cmd As OleDbCommand
        Dim cn As OleDbConnection
        Dim i As Integer
        Dim rd As OleDbDataReader
        Dim ck As Integer
        ck = ZJS()
        cn = New OleDbConnection
        cn.ConnectionString = DB_CnStr()
        cn.Open()
        Try
            cmd = New OleDbCommand("select * from jiangxiang order by Q8 asc", cn)
            rd = cmd.ExecuteReader()
            While rd.Read()
                ' Each row's Q0 is added Q5 times, so Q5 weights the draw. With Q5 = 2 for A and 1
                ' for B the list is "A_A_B", and A wins two times in three.
                For i = 1 To CInt(rd("Q5"))
                    JiangPinStr = JiangPinStr & rd("Q0") & "_"
                Next
            End While

            rd.Close()
        Finally
            cn.Close()
        End Try
        cn = Nothing

        L1.Text = JiangPinStr
        ' Dropping the trailing "_" keeps Split from adding an empty entry. With no row where Q5 ≥
        ' 1 the string stays empty and nothing is drawn.
        L2.Text = Strings.Left(JiangPinStr, Math.Max(Len(JiangPinStr) - 1, 0))
        JiangPinArr = Split(L2.Text, "_")
        ' Rnd returns values in [0, 1), so the index runs from 0 to UBound.
        JiangPin = JiangPinArr(Int(Rnd() * (UBound(JiangPinArr) + 1)))
        L3.Text = JiangPin
    End Sub

    ''' <summary>
    ''' Adds up Q4 over all rows. If there are no rows or the sum is null, it returns 0.
    ''' </summary>
    Public Function ZJS()
        Dim cmd As OleDbCommand
        Dim cn As OleDbConnection
        cn = New OleDbConnection
        cn.ConnectionString = DB_CnStr()
        cn.Open()
        cmd = New OleDbCommand("select sum(Q4) from jiangxiang", cn)
        Dim rd As OleDbDataReader
        rd = cmd.ExecuteReader
        Dim JiangShu As String
        JiangShu = 0
        If (rd.Read) AndAlso Not IsDBNull(rd(0)) Then
            JiangShu = rd(0)
        End If
        rd.Close()
        cn.Close()
        cn = Nothing
        Return JiangShu
    End Function

    '连接数据库
    Public Function DB_CnStr() As String
        ' ShowJX and ZJS both open db.mdb in the startup folder through Jet OLEDB.
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "./db.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
    End Function

End Class
