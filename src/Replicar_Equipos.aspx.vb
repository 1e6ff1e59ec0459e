Imports System.Data
Imports System.Web.UI
Imports System.Web.UI.WebControls
Partial Public Class Campeonatos_Replicar_Equipos
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Data-access object used by Page_Load for both the championship lookup and its tournament
    ''' list.
    ''' </summary>
    Dim obj_Campeonatos As New cls_Campeonato
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Ds_Campeonatos As DataSet
        Ds_Campeonatos = obj_Campeonatos.Campeonato_Pk(Request("cam"))
        Dim myDr As DataRow
        ' If several rows come back, the last one sets the labels; with no rows, the labels keep
        ' their markup values.
        For Each myDr In Ds_Campeonatos.Tables(0).Rows

            Me.lbl_Campeonato.Text = myDr.Item("cam_Desc")
            Me.lbl_Bajada.Text = myDr.Item("cam_Bajada")

        Next
        Dim Ds_Torneos As DataSet
        Dim myCelda, myCeldaNombre, myCeldaDescripcion, myCeldaAccion As TableCell
        Dim myRow As TableRow

        Ds_Torneos = obj_Campeonatos.Torneos(Request("cam"))

        ' Header row with one cell spanning the three data columns; myCelda is not reassigned in
        ' the loop, so its caption is filled later.
        myRow = New TableRow
        myRow.CssClass = "CabezaLista"
        myCelda = New TableCell
        With myCelda
            .ColumnSpan = 3
        End With
        myRow.Cells.Add(myCelda)
        Me.tbl_Lista.Rows.Add(myRow)
        For Each myDr In Ds_Torneos.Tables(0).Rows
            myRow = New TableRow

            ' Only the row whose tor_ID matches the "tor" query value writes the caption; with no
            ' match, the header stays empty.
            If myDr.Item("tor_ID") = Request("tor") Then
                myCelda.Controls.Add(New LiteralControl(Server.HtmlEncode("Replicar equipos del torneo " & myDr.Item("tor_Nombre"))))
            End If

            myCeldaNombre = New TableCell
            With myCeldaNombre
                If Not IsDBNull(myDr.Item("tor_Nombre")) Then
                    .Controls.Add(New LiteralControl(Server.HtmlEncode(myDr.Item("tor_Nombre"))))
                Else
                    .Controls.Add(New LiteralControl("--"))
                End If
                .CssClass = "Lista"
            End With
            myRow.Cells.Add(myCeldaNombre)

            myCeldaDescripcion = New TableCell
            With myCeldaDescripcion
                ' Convert.ToString turns a DBNull description into an empty string, whereas a null
                ' name shows "--".
                .Controls.Add(New LiteralControl(Server.HtmlEncode(Convert.ToString(myDr.Item("tor_Descripcion")))))
                .CssClass = "Lista"
            End With
            myRow.Cells.Add(myCeldaDescripcion)

            myCeldaAccion = New TableCell
            With myCeldaAccion
                ' Each query value is URL-encoded, then the whole href is HTML-encoded so its "&"
                ' separators are escaped inside the attribute; tor is the source tournament and
                ' tor2 this row's tournament.
                .Controls.Add(New LiteralControl("<a href='" & Server.HtmlEncode("Replicar.aspx?tipo=Equipos&cam=" & Server.UrlEncode(Request.Item("cam")) & "&tor=" & Server.UrlEncode(Request.Item("tor")) & "&tor2=" & Server.UrlEncode(Convert.ToString(myDr.Item("tor_ID")))) & "'>" & _
                        "<img src='../imagenes/Nuevo.gif'>" & _
                        "</a>"))
            End With
            myRow.Cells.Add(myCeldaAccion)
            ' Rows are built for every tournament, but only "Equipos" tournaments other than the
            ' current one are added.
            If myDr.Item("tor_Tipo") = "Equipos" And myDr.Item("tor_ID") <> Request("tor") Then

                tbl_Lista.Rows.Add(myRow)

            End If

        Next
    End Sub
    Protected Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Returns to the eliminations page with the same cam and tor values.
        Response.Redirect("Eliminatorias_Equipos.aspx?cam=" & Request("cam") & _
                                         "&tor=" & Request("tor"))
    End Sub
End Class
