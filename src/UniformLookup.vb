Imports System.Data
Imports System.Web
Imports System.Web.Script.Serialization
Imports Cylaza.Mediware.CAS.Core

''' <summary>
''' The Uniform Request page's name lookups (its autocompletes): the names that hold the typed text, each with its
''' code, as JSON [{"label": name, "value": code}]. Query: list (HR, HOD, DEPT, EMP or ITEM), term, dept (for EMP).
''' </summary>
Public Class UniformLookup
    Implements IHttpHandler

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim entries As New List(Of Dictionary(Of String, Object))
        For Each row As DataRow In New LaundryBLL().GetLookupList(context.Request("list"), If(context.Request("term"), ""), If(context.Request("dept"), "")).Rows
            entries.Add(New Dictionary(Of String, Object) From {{"label", row(0)}, {"value", row(1)}})
        Next
        context.Response.ContentType = "application/json"
        context.Response.Write(New JavaScriptSerializer().Serialize(entries))
    End Sub
End Class
