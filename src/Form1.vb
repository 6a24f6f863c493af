' Runs the main window of a prize-draw program and decides at startup whether it is in trial or
' registered mode. On load it builds salt strings, then key() turns disk and CPU identifiers into
' a machine code and QiDong() compares the serial stored in the Access table qnbase against an
' MD5-derived expected serial from CDKey(). Registration writes the entered serial back through
' edit(). In trial mode every feature button advances a shared click counter that reveals Panel2
' on the fifth click.
Imports System.Data.OleDb

Imports System.Security.Cryptography
Imports System.Text
Imports System.Management
Public Class Form1
    Dim uint1 As String
    Dim xiangmu1 As String
    Dim kaifa2 As String
    Dim wangcheng1 As String
    Dim chenggong As String
    ''' <summary>
    ''' Expected serial for this machine, rebuilt by CDKey() from chenggong and KeyStr.
    ''' </summary>
    Dim KCDKeyStr As String
    ''' <summary>
    ''' Machine code from key(); CDKey() reads it, so key() must run first.
    ''' </summary>
    Dim KeyStr As String
    Dim LianXi As String
    ''' <summary>
    ''' True only after a stored or entered serial matches KCDKeyStr; every trial-only branch tests
    ''' it.
    ''' </summary>
    Dim ZhuCeBool As Boolean
    ''' <summary>
    ''' Trial-mode click count shared by the four feature buttons and never reset, so it keeps
    ''' growing past 5.
    ''' </summary>
    Dim JSQInt As Integer

    '计算MD5函数
    Public Function funcMD5(ByVal str As String) As String

        ' Hashes the trimmed text and returns uppercase hex bytes joined by dashes, e.g.
        ' "0A-1B-...", 47 characters for the 16-byte MD5.
        Dim value() As Byte
        Dim md5Obj As HashAlgorithm
        'Md5散列
        Dim enc As New UnicodeEncoding

        Dim result As String


        ' UnicodeEncoding is UTF-16 little-endian, so the same text hashed as ASCII would give a
        ' different digest.
        value = enc.GetBytes(LTrim(RTrim(str)))

        md5Obj = CryptoConfig.CreateFromName("MD5")
        'md5生成的值
        value = md5Obj.ComputeHash(value)
        result = BitConverter.ToString(value)

        Return result

    End Function

    ''' <summary>
    ''' Opens the login form titled for draw settings; in trial mode each click counts toward the
    ''' fifth-click nag.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form4.LTit.Text = "登录抽奖设置"
        Form4.Show()
        If ZhuCeBool = False Then
            JSQInt = JSQInt + 1
            If JSQInt >= 5 Then
                Panel2.Visible = True
                Button3.Visible = False
            End If
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Form6.Show()
        If ZhuCeBool = False Then
            JSQInt = JSQInt + 1
            If JSQInt >= 5 Then
                Panel2.Visible = True
                Button3.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the salts must exist before key(), key() before QiDong() (which calls
    ''' CDKey()), and QiDong() sets ZhuCeBool before the Button3 check.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LianXi = "技术支持QQ：10000000 手机：13800000000 固话：010-00000000" & vbCrLf & "网站：www.vendor.example 网店：shop.example "

        ' wangcheng1 is read here before it is first assigned two lines below, so this chain gives
        ' its result only when Load runs once.
        xiangmu1 = wangcheng1

        kaifa2 = xiangmu1 & "<key-salt-1>"

        wangcheng1 = kaifa2 & "xiangmu1"

        chenggong = wangcheng1 & "<key-salt-2>"

        uint1 = "<machine-key-salt>"

        key()

        Button1.Enabled = True
        Button2.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True

        LKey.Visible = True
        LCDKey.Visible = True
        TKey.Visible = True
        TCDKey.Visible = True
        BKey.Visible = True
        P1.Visible = True
        Panel1.Visible = True

        QiDong()

        ChuShiHua()

        If ZhuCeBool = False Then
            Button3.Visible = True
        End If


    End Sub
    ''' <summary>
    ''' Reads the settings row with Q0=1; a null Q22 appends "2" to Label1, and "0" opens Form6. A
    ''' missing row changes nothing.
    ''' </summary>
    Public Sub ChuShiHua()

        Dim objcn As New System.Data.OleDb.OleDbConnection
        objcn.ConnectionString = DB_CnStr()
        objcn.Open()

        Dim objcmd As New OleDbCommand("select * from qnbase where Q0=1", objcn)

        Dim odr As System.Data.OleDb.OleDbDataReader = objcmd.ExecuteReader()

        If odr.Read() Then

            If IsDBNull(odr("Q22")) Then
                Label1.Text = Label1.Text & "2"
            Else
                If odr("Q22") = "0" Then
                    Form6.Show()
                End If
            End If

        End If

        odr.Close()




        objcn.Close()
        objcn = Nothing

    End Sub
    ''' <summary>
    ''' Chooses trial or registered mode from column Q19 of the settings row; if that row is absent
    ''' nothing is set, so the form stays in trial state with no message.
    ''' </summary>
    Public Sub QiDong()

        CDKey()

        Dim objcn As New System.Data.OleDb.OleDbConnection
        objcn.ConnectionString = DB_CnStr()
        objcn.Open()

        Dim objcmd As New OleDbCommand("select * from qnbase where Q0=1", objcn)

        Dim odr As System.Data.OleDb.OleDbDataReader = objcmd.ExecuteReader()

        If odr.Read() Then


            ' No stored serial means trial: title, registration controls and the trial notice with
            ' contact text are shown.
            If IsDBNull(odr("Q19")) Then
                Me.Text = "全能随机图文王抽奖软件4.1.0.1-试用版"
                ZhuCeBool = False
                LKey.Visible = True
                LCDKey.Visible = True
                TKey.Visible = True
                TCDKey.Visible = True
                BKey.Visible = True
                P1.Visible = True
                Panel1.Visible = True
                MsgBox("您正在使用的是全能随机图文王抽奖试用版" + vbCrLf + "试用版有限制，只能在前3个奖项中抽取。" & vbCrLf & "试用满意后，请联系我们购买正版序列号。" & vbCrLf & vbCrLf & LianXi)
            Else
                ' The stored serial must equal the expected serial for this machine, so a serial
                ' copied from another machine, whose disk or CPU values differ, falls back to
                ' trial.
                If KCDKeyStr = odr("Q19") Then

                    Me.Text = "全能随机图文王抽奖软件4.1.0.1-正式版"
                    ZhuCeBool = True
                    LKey.Visible = False
                    LCDKey.Visible = False
                    TKey.Visible = False
                    TCDKey.Visible = False
                    BKey.Visible = False
                    P1.Visible = False
                    Panel1.Visible = False
                Else
                    Me.Text = "全能随机图文王抽奖软件4.1.0.1-试用版"
                    ZhuCeBool = False
                    LKey.Visible = True
                    LCDKey.Visible = True
                    TKey.Visible = True
                    TCDKey.Visible = True
                    BKey.Visible = True
                    P1.Visible = True
                    Panel1.Visible = True

                    MsgBox("您正在使用的是全能随机图文王抽奖试用版" + vbCrLf + "试用版有限制，只能在前3个奖项中抽取。" & vbCrLf & "试用满意后，请联系我们购买正版序列号。" & vbCrLf & vbCrLf & LianXi)
                End If
            End If


        End If

        odr.Close()




        objcn.Close()
        objcn = Nothing


    End Sub
    ''' <summary>
    ''' Expected serial = MD5 of chenggong followed by the machine code.
    ''' </summary>
    Public Sub CDKey()

        Dim key6 As String

            key6 = chenggong & KeyStr


        ' The dashes are kept here, so characters 7 to 23 are exactly six hex pairs with five
        ' dashes, bytes 2 to 7 of the hash, e.g. "3C-9A-01-FF-2B-70".
        KCDKeyStr = Mid(funcMD5(key6), 7, 17)

    End Sub
    Public Sub key()

         ' Stays 0 if the disk query fails or finds no disk with index 0.
         Dim sn As UInteger
        Try
            ' Reads the WMI signature of disk 0; the last object returned wins.
            Dim dic As New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive Where Index = 0")
            For Each obj As ManagementObject In dic.Get()
                sn = CType(obj.Item("signature"), UInteger)
            Next
        Catch ex As Exception
        End Try
        Dim key7 As String
        Try
            Dim dic As New ManagementObjectSearcher("SELECT * FROM Win32_Processor")
            ' Default used when WMI returns no processor; any query error turns it into an empty
            ' string instead.
            key7 = "CPU"
            For Each obj As ManagementObject In dic.Get()
                key7 = obj.Item("ProcessorId")
            Next
        Catch ex As Exception
            key7 = ""
        End Try


        Dim Key5 As String
        Key5 = ""

        Dim MACStr As String, objWMIService, objItems, objItem


        Try
            MACStr = ""
            objWMIService = GetObject("Winmgmts:")
            objItems = objWMIService.InstancesOf("Win32_NetworkAdapterConfiguration")


            For Each objItem In objItems
                MACStr = MACStr & objItem.macaddress
            Next
            Key5 = Strings.Left(MACStr, 17)


        Catch ex As Exception

        End Try
        Dim keysub As String
        keysub = "wangcheng" & uint1

        Dim key2 As String

        key2 = keysub

        ' Source text is the fixed prefix, the machine salt, the disk signature, a fixed marker
        ' and the processor id, in that order.
        key2 = key2 & sn & "PanTWW" & key7


        ' Unlike CDKey(), dashes are removed first, so these 17 characters start at the 7th
        ' character of the 32-digit hex string.
        TKey.Text = Mid(Replace(funcMD5(key2), "-", ""), 7, 17)

        KeyStr = Mid(Replace(funcMD5(key2), "-", ""), 7, 17)
    End Sub

    ''' <summary>
    ''' Opens Form7 and counts toward the trial nag like the other feature buttons.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Form7.Show()
        If ZhuCeBool = False Then
            JSQInt = JSQInt + 1
            If JSQInt >= 5 Then
                Panel2.Visible = True
                Button3.Visible = False
            End If
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Form4.LTit.Text = "登录查看抽奖数据"
        Form4.Show()
        If ZhuCeBool = False Then
            JSQInt = JSQInt + 1
            If JSQInt >= 5 Then
                Panel2.Visible = True
                Button3.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the expected serial and accepts the typed serial only if it matches exactly.
    ''' </summary>
    Private Sub BKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BKey.Click
        CDKey()

            If TCDKey.Text = KCDKeyStr Then

                Button1.Enabled = True
                Button2.Enabled = True
                Button4.Enabled = True
                Button5.Enabled = True


                ' Stores the accepted serial so QiDong() recognises it on the next start.
                edit()
                LKey.Visible = False
                LCDKey.Visible = False
                TKey.Visible = False
                TCDKey.Visible = False
                BKey.Visible = False
                P1.Visible = False
                Panel1.Visible = False
                ' The image path is relative, so it resolves against the current working
                ' directory.
                P1.Image = System.Drawing.Image.FromFile("images/good.png")
                Me.Text = "全能随机图文王抽奖软件4.1.0.1-正式版"
                ZhuCeBool = True
                MsgBox("恭喜您注册成功，请尽情使用吧。")
            Else
                P1.Image = System.Drawing.Image.FromFile("images/delete.png")
                MsgBox("您输入的序列号有误，请联系我们解决。" + vbCrLf + vbCrLf & LianXi)


            End If


    End Sub
    ''' <summary>
    ''' Writes the typed serial into q19 of the settings row; an OleDb "?" parameter is matched by
    ''' position, not by name.
    ''' </summary>
    Public Sub edit()
        Dim objcn As New System.Data.OleDb.OleDbConnection
        objcn.ConnectionString = DB_CnStr()
        objcn.Open()

        Dim cmd As System.Data.OleDb.OleDbCommand
        cmd = New System.Data.OleDb.OleDbCommand
        Dim strC As String
        strC = "update qnbase set [q19]=? where [q0]=1"
        cmd = New System.Data.OleDb.OleDbCommand(strC, objcn)
        cmd.Parameters.AddWithValue("?", TCDKey.Text)
        cmd.ExecuteNonQuery()

     
        objcn.Close()


        objcn = Nothing


    End Sub
    ''' <summary>
    ''' Every database method opens its own connection with this string to the password-protected
    ''' Jet 4.0 Access file.
    ''' </summary>
    Public Function DB_CnStr() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "./db.mdb;Jet OLEDB:Database Password=<db-password>"
    End Function

    ''' <summary>
    ''' Opens the address in the default browser through the shell.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendor.example/about.htm")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendor.example/show.aspx?id=650")
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start("http://shop.example/")
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendor.example/")
    End Sub

    ''' <summary>
    ''' Lets a trial user open Panel2 at once instead of waiting for the fifth feature click.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ZhuCeBool = False Then
            Panel2.Visible = True
            Button3.Visible = False
        End If
    End Sub
End Class
