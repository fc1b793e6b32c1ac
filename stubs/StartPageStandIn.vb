' Stand-in for the larger program's start page, which is not part of this code. Like the program, it opens the
' Uniform Request screen in a jQuery UI dialog whose div is #CallingPageDiv, in an iframe, so that the screen's
' Close button has the dialog that it closes.
Imports System.Web

Public Class StartPageStandIn
    Implements IHttpHandler

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Response.Write("<!DOCTYPE html><html><head><title>Laundry</title>" &
            "<link rel=""stylesheet"" href=""jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"" />" &
            "<script src=""jqueryui/js/jquery.min.js""></script><script src=""jqueryui/js/jquery-ui.min.js""></script>" &
            "</head><body><a id=""UniformRequest"" href=""#"">Uniform Request from HR/HOD</a>" &
            "<div id=""CallingPageDiv"" title=""Uniform Request from HR/HOD""></div><script>" &
            "$('#UniformRequest').click(function () { $('#CallingPageDiv').html('<iframe src=""Laundry/UnifromRequest.aspx"" " &
            "style=""width: 100%; height: 100%; border: 0""></iframe>').dialog({ modal: true, width: '95%', height: 600 }); return false; });" &
            "</script></body></html>")
    End Sub
End Class
