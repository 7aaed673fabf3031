Public Class dlgCalendar
    Inherits Form
    Public pbTop As Integer
    Public pbLeft As Integer
    Public sSelectDate As String = ""
End Class
