' Copies the form's field texts into a new Order on Save, serializes it as XML to a fixed path,
' and shows a message naming that path.
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <STAThread()> Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Sub OrderFromForm(ByVal Order As Order)
        Order.Dish = Me.CBdish.Text
        ' DishCount is a String field, so the count is stored exactly as typed, with no numeric
        ' check.
        Order.DishCount = Me.txtCount.Text
        Order.Name = Me.txtName.Text
        Order.Phone = Me.txtPhone.Text
        Order.Email = Me.txtEmail.Text
        Order.Cell = Me.TxtCell.Text
        Order.Address = Me.txtAddress.Text
        Order.Movement = Me.txtMovement.Text
        Order.Special = Me.txtSpecial.Text
    End Sub

    ReadOnly Property DataFilename() As String
        Get
            Return "/Order/Order.xml"
        End Get
    End Property

    Private Sub BtClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtClose.Click
        Me.Dispose()
    End Sub

    Private Sub BtSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSave.Click
        Dim OrderA As New Order
        Dim DataFilename As String
        OrderFromForm(OrderA)
        DataFilename = Me.DataFilename
        ' Writes through a ".tmp" file that is then copied over the target, so the folder in the
        ' path must already exist.
        OrderA.SaveXmlFile(DataFilename)
        MsgBox("订单已提交" & DataFilename)
    End Sub

End Class
