Imports System.IO

Public Class OrderSenderTests

    <Fact>
    Public Sub SendOrderSavesTheFormAndReplacesTheOrderBefore()
        ' The form saves to a fixed path under /Order, so the folder has to exist first.
        Directory.CreateDirectory("/Order")
        ' Two orders are saved in turn to the same file. The second replaces the first, so only
        ' the second name's fields remain.
        For Each name As String In {"Alice", "Bob"}
            Using form As New OrderSender.Form1
                form.CBdish.Text = "鱼香肉丝"
                form.txtCount.Text = "2"
                form.txtName.Text = name
                form.txtEmail.Text = name & "@example.org"
                form.txtAddress.Text = "1 Main St"
                form.Show()
                ' The single expected message names the fixed path where the order was written.
                Assert.Equal({"订单已提交/Order/Order.xml"}, WithModal(AddressOf form.BtSave.PerformClick))
            End Using
        Next
        Dim order = XDocument.Load("/Order/Order.xml").Root
        Assert.Equal("Order", order.Name.LocalName)
        Assert.Equal("Bob", order.Element("Name").Value)
        Assert.Equal("Bob@example.org", order.Element("Email").Value)
        Assert.Equal("鱼香肉丝", order.Element("Dish").Value)
        Assert.Equal("2", order.Element("DishCount").Value)
        ' No temporary file is left beside the order after saving.
        Assert.False(File.Exists("/Order/Order.xml.tmp"))
    End Sub

    <Fact>
    Public Sub SaveXmlFileReplacesAStaleTemporaryFileAndLeavesNone()
        Dim target = Path.Combine(Path.GetTempPath(), "order-test.xml")
        ' A stale .tmp file already sits beside the target. Saving is expected to cope with it and
        ' leave none behind.
        File.WriteAllText(target & ".tmp", "stale")
        Dim order As New OrderSender.Order With {.Name = "Carol"}
        order.SaveXmlFile(target)
        Assert.False(File.Exists(target & ".tmp"))
        Assert.Equal("Carol", XDocument.Load(target).Root.Element("Name").Value)
    End Sub

End Class
