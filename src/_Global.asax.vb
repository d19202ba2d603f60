Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.SessionState


Public Class [Global]
    Inherits HttpApplication

    Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when the application is started
        ServerDataPath  = Server.MapPath(  "~/data/")
        ServerImagePath = Server.MapPath( "~/images/")

    End Sub

    ''' <summary>
    ''' Reloads the shared data when nothing is loaded yet, the chosen database file has changed, or
    ''' Config holds no rows.
    ''' </summary>
    Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when the session is started; sessions that start together check and load in turn
        SyncLock dsDirectory1
            If DatabaseFile = "" Or DatabaseFile <> GetDBFileToUse() Or _
                   dsDirectory1.Tables("Config").Rows.Count = 0 Then
                GetData()
            End If
        End SyncLock
    End Sub

    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires at the beginning of each request
    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires upon attempting to authenticate the user
    End Sub

    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when an error occurs
    End Sub

    Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when the session ends
    End Sub

    Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when the application ends
    End Sub
       
End Class
