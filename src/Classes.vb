#Region "Imports"

Imports System.IO
Imports System.Net.Sockets
Imports System.Text.Encoding

#End Region

''' <summary>
''' Holds one private path built from the application's startup folder.
''' </summary>
Public Class Classes

#Region "Declarations"

    ''' <summary>
    ''' Joins the startup folder and oReference._0 by plain string concatenation, so any separator
    ''' has to come from oReference._0 itself.
    ''' </summary>
    Private path As String = (Application.StartupPath & oReference._0)

#End Region

End Class
