Option Strict Off
Option Explicit On

Namespace TELTANORDataSetTableAdapters

    ''' <summary>
    ''' Base of the TableAdapters written without the designer: like the generated ones it opens the program's
    ''' connection and honours ClearBeforeFill; each Fill method runs its SELECT with the given parameters.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Public MustInherit Class TELTANORTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = true

        ''' <summary>Fills dataTable from abfrage; parameter holds name and value in turn ("@Jahr", 2024, ...).</summary>
        Protected Function FillMitAbfrage(ByVal dataTable As Global.System.Data.DataTable, ByVal abfrage As String, ByVal ParamArray parameter() As Object) As Integer
            Using connection As New SqlClient.SqlConnection(Global.TELTANOR.My.MySettings.Default.TELTANOR_ConnectionString)
                Using command As New SqlClient.SqlCommand(abfrage, connection)
                    For i As Integer = 0 To parameter.Length - 2 Step 2
                        command.Parameters.AddWithValue(CStr(parameter(i)), If(parameter(i + 1), Global.System.DBNull.Value))
                    Next
                    If (Me.ClearBeforeFill = true) Then
                        dataTable.Clear
                    End If
                    Using adapter As New SqlClient.SqlDataAdapter(command)
                        Return adapter.Fill(dataTable)
                    End Using
                End Using
            End Using
        End Function
    End Class

End Namespace
