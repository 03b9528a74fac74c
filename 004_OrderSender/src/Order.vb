''' <summary>
''' Holds each order field as a public String for SerializeData's XML output.
''' </summary>
Public Class Order
    Inherits SerializeData

    Public Dish, DishCount, Name, Phone, Email, Cell, Address, Movement, Special As String

End Class
