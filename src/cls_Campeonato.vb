Imports System.Configuration
Imports MySqlConnector
''' <summary>
''' Querying an unknown cam returns a DataSet whose table has no rows.
''' </summary>
Public Class cls_Campeonato
    Public Function Campeonato_Pk(ByVal cam As String) As DataSet
        Return Consulta("SELECT cam_Desc, cam_Bajada FROM Campeonatos WHERE cam_ID = @cam", cam)
    End Function
    Public Function Torneos(ByVal cam As String) As DataSet
        Return Consulta("SELECT tor_ID, tor_Nombre, tor_Descripcion, tor_Tipo FROM Torneos WHERE cam_ID = @cam", cam)
    End Function
    Private Function Consulta(ByVal sql As String, ByVal cam As String) As DataSet
        Dim Ds As New DataSet
        Using myCon As New MySqlConnection(ConfigurationManager.ConnectionStrings("Campeonatos").ConnectionString)
            Dim myDa As New MySqlDataAdapter(sql, myCon)
            myDa.SelectCommand.Parameters.AddWithValue("@cam", cam)
            ' Fill opens the connection itself and loads the result into a new table.
            myDa.Fill(Ds)
        End Using
        Return Ds
    End Function
End Class
