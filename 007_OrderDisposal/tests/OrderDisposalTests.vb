Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Mono.Data.Sqlite
Imports Disposal = OrderDisposal.OrderDisposal

Public Class OrderDisposalTests
    Implements IDisposable

    ' What the service logs to the console during a test.
    Private ReadOnly output As New StringWriter
    ''' <summary>
    ''' The service's console output goes through this synchronized wrapper, which locks on itself.
    ''' The original writer is kept so Dispose can restore it.
    ''' </summary>
    Private ReadOnly synced As TextWriter = TextWriter.Synchronized(output)
    Private ReadOnly console As TextWriter = System.Console.Out

    ' Each test starts from the order file as 004_OrderSender writes it and /Order/Order.mdb made
    ' afresh from the schema that ships with the part.
    Public Sub New()
        System.Console.SetOut(synced)
        Directory.CreateDirectory("/Order")
        ' The order file is written before the database is rebuilt, so Start finds both in place.
        WriteOrder("alice@example.org")
        File.Delete("/Order/Order.mdb")
        Using connection As New SqliteConnection("Data Source=/Order/Order.mdb")
            connection.Open()
            Using command As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Order.sql")), connection)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' The service may still be reading the order file for an earlier change, so a refused write
    ' is tried again.
    Private Shared Sub WriteOrder(ByVal email As String)
        ' The XML has the shape of a saved order. Only the email varies, so a test can tell which
        ' write the service picked up.
        Dim xml = "<?xml version=""1.0""?><Order xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance""><Dish>鱼香肉丝</Dish><DishCount>2</DishCount><Name>Alice</Name><Phone>123</Phone>" &
                  "<Email>" & email & "</Email><Cell>456</Cell><Address>1 Main St</Address><Movement>送餐</Movement><Special>少辣</Special></Order>"
        ' SpinUntil keeps retrying for up to 5 s, and the assertion fails if the write never
        ' succeeds.
        Assert.True(SpinWait.SpinUntil(Function()
                                           Try
                                               File.WriteAllText("/Order/Order.xml", xml)
                                               Return True
                                           Catch ex As IOException
                                               Return False
                                           End Try
                                       End Function, 5000))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        System.Console.SetOut(console)
    End Sub

    Private Function Logged(ByVal text As String) As Boolean
        ' Read under the writer's lock, as the service writes from its own threads.
        Return SpinWait.SpinUntil(Function()
                                      SyncLock synced
                                          Return output.ToString().Contains(text)
                                      End SyncLock
                                  End Function, 20000)
    End Function

    <Fact>
    Public Sub StartSavesTheOrderIntoTbOrderAndWatchesTheFolder()
        Dim service As New Disposal
        ' Start handles the order already on disk, so even with an immediate Shutdown the log
        ' holds the watch, save and shutdown lines.
        service.Start()
        service.Shutdown()
        Assert.Contains("监控 '/Order'", output.ToString())
        Assert.Contains("已经完成将客户订单保存到数据库", output.ToString())
        Assert.Contains("后台监控程序关闭", output.ToString())
        Using connection As New SqliteConnection("Data Source=/Order/Order.mdb")
            connection.Open()
            Using command As New SqliteCommand("SELECT * FROM tbOrder", connection), reader = command.ExecuteReader()
                Assert.True(reader.Read())
                ' tbOrder has nine columns, so row(8) holds them all; DishCount comes back as the
                ' text "2".
                Dim row(8) As Object
                reader.GetValues(row)
                Assert.Equal({"鱼香肉丝", "2", "Alice", "123", "alice@example.org", "456", "1 Main St", "送餐", "少辣"}, row)
                ' There is just one row, because Start saved the order once.
                Assert.False(reader.Read())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ReadsTheEmailAddressAndTheOrderAndAnEmptyOrderForAMissingFile()
        Dim service As New Disposal
        Assert.Equal("alice@example.org", service.GetEmailAddress("/Order/Order.xml"))
        Dim order As Global.OrderDisposal.Order = Disposal.ReadOrder("/Order/Order.xml", GetType(Global.OrderDisposal.Order))
        Assert.Equal("鱼香肉丝", order.Dish)
        Assert.Equal("少辣", order.Special)
        ' For a missing file ReadOrder returns an empty Order instead of throwing, so its Email is
        ' Nothing.
        Dim missing As Global.OrderDisposal.Order = Disposal.ReadOrder("/Order/none.xml", GetType(Global.OrderDisposal.Order))
        Assert.Null(missing.Email)
    End Sub

    <Fact>
    Public Sub AChangedOrderFileMailsTheCustomerAndAFailedSendIsLogged()
        Dim service As New Disposal
        ' With nothing listening on port 25 the send fails, and the service logs the exception
        ' rather than letting it escape.
        service.SendEmail()
        Assert.Contains("An exception occured", output.ToString())

        Dim listener As New TcpListener(IPAddress.Loopback, 25)
        listener.Start()
        ' ReceiveMails runs on a pool thread until listener.Stop makes AcceptTcpClient throw; the
        ' task then returns the whole transcript.
        Dim mail As Task(Of String) = Task.Run(Function() ReceiveMails(listener))
        service.Start()
        ' Rewriting the order with a new email triggers the watcher, and the reply goes to the new
        ' address.
        WriteOrder("bob@example.org")
        Assert.True(Logged("回复客户订单到：  'bob@example.org'"), output.ToString())
        Assert.True(Logged("完成处理 '/Order/Order.xml'"))

        ' A change seen while the writing program still holds the file open is reported, and the
        ' order is still processed to its end.
        SyncLock synced
            ' Clearing under the lock means the waits below match only messages caused by this
            ' second change.
            output.GetStringBuilder().Clear()
        End SyncLock
        ' FileMode.Create truncates the order while this stream keeps it open, and one byte is not
        ' a readable order. The service is expected to log the failed read and still finish
        ' processing.
        Using writer As New FileStream("/Order/Order.xml", FileMode.Create)
            writer.WriteByte(60)
            writer.Flush()
            Assert.True(Logged("An exception occured"))
            Assert.True(Logged("完成处理 '/Order/Order.xml'"))
        End Using
        service.Shutdown()
        listener.Stop()
        Assert.Contains("处理订单 '/Order/Order.xml'", output.ToString())
        ' The pattern accepts the recipient command with or without a space after the colon.
        Assert.Matches("RCPT TO: ?<bob@example.org>", mail.Result)
    End Sub

    ' A minimal SMTP server: returns the commands and messages it was sent until it is stopped.
    Private Shared Function ReceiveMails(ByVal listener As TcpListener) As String
        Dim received As New Text.StringBuilder
        Do
            Dim client As TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is InvalidOperationException
                Return received.ToString()
            End Try
            ' AutoFlush sends each reply at once, and the CRLF line ending is the one SMTP uses.
            Using stream = client.GetStream(), reader As New StreamReader(stream), writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                Converse(reader, writer, received)
            End Using
            client.Close()
        Loop
    End Function

    Private Shared Sub Converse(ByVal reader As StreamReader, ByVal writer As StreamWriter, ByVal received As Text.StringBuilder)
        ' The 220 greeting comes first. Most commands get 250. DATA gets 354, and then lines are
        ' read up to a lone "." or the end of the stream. QUIT gets 221 and ends the conversation.
        writer.WriteLine("220 localhost")
        Do
            Dim line = reader.ReadLine()
            ' A closed connection ends the conversation even without QUIT.
            If line Is Nothing Then Exit Do
            received.AppendLine(line)
            If line.StartsWith("DATA") Then
                writer.WriteLine("354 go on")
                Do
                    line = reader.ReadLine()
                    received.AppendLine(line)
                Loop Until line Is Nothing OrElse line = "."
                writer.WriteLine("250 ok")
            ElseIf line.StartsWith("QUIT") Then
                writer.WriteLine("221 bye")
                Exit Do
            Else
                writer.WriteLine("250 ok")
            End If
        Loop
    End Sub

End Class
