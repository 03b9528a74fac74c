' Watches a folder for changed XML files and, on each change, mails an acknowledgement to the
' address found in a fixed order file. On start, it also deserializes that same file into an Order
' and appends it as a row to an Access table through OLE DB. Main starts the service, blocks until
' console input arrives, then shuts it down. Shutdown only acts if Start has created the watcher.
Option Strict On
Option Explicit On

Imports System.Data.OleDb
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization


''' <summary>
''' XmlSerializer fills these public fields from child elements with the same names; every field is
''' a String, so counts are kept as text.
''' </summary>
Public Class Order

       Public Dish As String
       Public DishCount As String
       Public Name As String
       Public Phone As String
       Public Email As String
       Public Cell As String
       Public Address As String
       Public Movement As String
       Public Special As String
       
   End Class

Module Module1
	Sub Main()
		Dim service As OrderDisposal = New OrderDisposal()
		service.Start()

		Console.WriteLine()
		Console.WriteLine("按任意键关闭该程序")
		' Console.Read blocks the main thread while the watcher raises its events on other
		' threads.
		Console.Read()

		service.Shutdown()
	End Sub
End Module

   Public Class OrderDisposal
       Public Const WatchFolder As String = "/Order"

       Private watcher As FileSystemWatcher

       Public Sub Start()
           ' 创建一个新的 FileSystemWatcher 并设置它的属性
           watcher = New FileSystemWatcher(WatchFolder)
           ' Only Changed is handled, so a newly created or renamed file raises no reply unless it
           ' is then written to.
           AddHandler watcher.Changed, New FileSystemEventHandler(AddressOf Disposal)
           watcher.Filter = "*.xml"
           watcher.EnableRaisingEvents = True

           Log("监控 '" + WatchFolder + "'")
           ' Runs once at startup, not on each change event.
           SavetoDatabase()
       End Sub

       Public Function GetEmailAddress(ByVal filename As String) As String
           Dim reader As XmlTextReader = New XmlTextReader(filename)
           reader.XmlResolver = Nothing
           Dim nodetype As XmlNodeType
           Dim isEmail As Boolean = False

           Try
               reader.MoveToContent()
               ' The flag records whether the latest element start was Email, and the first text
               ' node after it is returned. Any other element start clears the flag, so text
               ' inside a child of Email is skipped. If no match is found, the function returns
               ' Nothing.
               Do While reader.Read
                   nodetype = reader.NodeType

                   If nodetype = XmlNodeType.Element Then
                       isEmail = (reader.Name = "Email")
                   ElseIf nodetype = XmlNodeType.Text AndAlso isEmail Then
                       Dim userEmail As String = reader.Value
                       reader.Close()
                       Return userEmail
                   End If
               Loop
           Finally
               reader.Close()
           End Try

       End Function

       Public Function SendEmail() As Object
           Try
               ' Always reads the fixed order file, whatever path raised the event.
               Dim userEmail As String = GetEmailAddress("/Order/Order.xml")
               Web.Mail.SmtpMail.Send("orders@shop.example", userEmail, "你的订单已经收到", "订单已经收到")
               Log("回复客户订单到：  '" + userEmail + "'")
           Catch ex As Exception
               ' Any failure in the lookup or the send is logged here instead of escaping into the
               ' watcher's event thread.
               ReportException(ex)
           End Try

       End Function

       Public Sub ReportException(ByVal ex As Exception)
           ' Unwraps to the innermost exception, so the logged message is the root cause rather
           ' than a wrapper.
           Do While ex.InnerException IsNot Nothing
               ex = ex.InnerException
           Loop
           Log("An exception occured: " + ex.Message)
           Console.WriteLine(ex.Source)
           Console.WriteLine(ex.StackTrace)
       End Sub

       Public Sub Shutdown()
           If watcher IsNot Nothing Then
               ' 关闭事件触发器
               watcher.EnableRaisingEvents = False
               watcher = Nothing
               Log("后台监控程序关闭")
           End If
       End Sub

       Public Sub Log(ByVal buf As String)
           Console.WriteLine(DateTime.Now.ToLongTimeString + ": " + buf)
       End Sub

       Public Sub Disposal(ByVal sender As Object, ByVal e As FileSystemEventArgs)
           Log("处理订单 '" + e.FullPath + "'...")
           SendEmail()
           Log("完成处理 '" + e.FullPath + "'...")
       End Sub

       Public Sub SavetoDatabase()
           ' If the file is absent, ReadOrder returns a blank Order, and the row gets Nothing in
           ' every column.
           Dim newOrder As Order = CType(ReadOrder("/Order/Order.xml", GetType(Order)), Order)

           Dim ds As DataSet = New DataSet()

           Dim sql As String = "SELECT * FROM tbOrder"
           Dim Adapter As OleDbDataAdapter = New OleDbDataAdapter(sql, _
               "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Order\Order.mdb")
           ' Filling the whole table gives the DataTable its schema, which NewRow needs.
           Adapter.Fill(ds, "tbOrder")

           Dim table As DataTable = ds.Tables(0)
           Dim row As DataRow = table.NewRow()

           ' Columns are assigned by position, so the table's first nine columns must follow this
           ' field order.
           row(0) = newOrder.Dish
           row(1) = newOrder.DishCount
           row(2) = newOrder.Name
           row(3) = newOrder.Phone
           row(4) = newOrder.Email
           row(5) = newOrder.Cell
           row(6) = newOrder.Address
           row(7) = newOrder.Movement
           row(8) = newOrder.Special
    
           table.Rows.Add(row)

           ' The builder attaches to the adapter and supplies the INSERT that Update runs for the
           ' one added row.
           Dim builder As OleDbCommandBuilder = New OleDbCommandBuilder(Adapter)
           Adapter.Update(ds, "tbOrder")
           Log("已经完成将客户订单保存到数据库")
       End Sub

       Public Shared Function ReadOrder(ByVal filename As String, ByVal newType As Type) As Object
           Dim orderFile As FileInfo = New FileInfo(filename)

           If orderFile.Exists = False Then
               ' A missing file yields a default instance of the requested type instead of an
               ' exception.
               Return Activator.CreateInstance(newType)
           End If

           Dim orderStream As FileStream = New FileStream(filename, FileMode.Open)
           Try
               Return ReadOrder(orderStream, newType)
           Finally
               orderStream.Close()
           End Try
       End Function

       Public Shared Function ReadOrder(ByVal xmlStream As Stream, ByVal newType As Type) As Object
           Dim serializer As XmlSerializer = New XmlSerializer(newType)
           Return serializer.Deserialize(xmlStream)
       End Function
   End Class
