Imports System.Data.OleDb
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts on a fresh copy of the shipped database and ends with every form closed.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Sub New()
        IO.File.Copy(Application.StartupPath & "/clean.mdb", Application.StartupPath & "/db.mdb", True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>Runs the action and answers each message box it shows; returns their texts.</summary>
    Protected Shared Function Boxes(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim answer As New Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                        texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                                        box.Close()
                                    Next
                                End Sub
        answer.Start()
        Try
            action()
        Finally
            answer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>A Friend control or component of a form, by name.</summary>
    Protected Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
    End Function

    Protected Shared Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>Shows Form1 as the program starts it, answering the trial message.</summary>
    Protected Shared Function Launcher() As 全能转盘抽奖.Form1
        Dim form As New 全能转盘抽奖.Form1
        Boxes(AddressOf form.Show)
        Return form
    End Function

    ''' <summary>Runs SQL on the test's db.mdb; returns the first column of the first row, if any.</summary>
    Protected Shared Function Sql(ByVal text As String) As Object
        Dim cn As New OleDbConnection With {.ConnectionString = "Data Source=" & Application.StartupPath & "/db.mdb"}
        cn.Open()
        Dim rd As OleDbDataReader = New OleDbCommand(text, cn).ExecuteReader()
        Dim value As Object = If(rd.Read(), rd(0), Nothing)
        rd.Close()
        cn.Close()
        Return value
    End Function
End Class
