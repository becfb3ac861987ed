''' <summary>
''' The month calendar's data: the table "appointments", with the day and time of each
''' appointment (AppTime) and its reason (Reason).
''' </summary>
Public Class Dataset1
    Inherits DataSet

    Public Sub New()
        DataSetName = "Dataset1"
        Dim appointments As DataTable = Tables.Add("appointments")
        appointments.Columns.Add("AppTime", GetType(Date))
        appointments.Columns.Add("Reason", GetType(String))
    End Sub
End Class
