' Stand-in for DevExpress.DataAccess.Sql: the designer-only SqlDataSource and its queries, stored and never run.
Imports System.ComponentModel

Namespace DevExpress.DataAccess.Sql
    Public MustInherit Class SqlQuery
        Public Property Name As String
    End Class

    Public Class CustomSqlQuery
        Inherits SqlQuery
        Public Property Sql As String
    End Class

    ''' <summary>
    ''' Nothing here connects or runs the queries, whereas DevExpress's SqlDataSource runs them on
    ''' Fill.
    ''' </summary>
    Public Class SqlDataSource
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Name As String
        Public Property ConnectionName As String
        Public Property ResultSchemaSerializable As String
        Public ReadOnly Property Queries As New List(Of SqlQuery)
    End Class
End Namespace
