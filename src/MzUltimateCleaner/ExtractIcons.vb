Imports System.Drawing

Namespace MzUltimateCleaner
''' <summary>
''' Adds exactly one image to the list for each call, so that row n of a result list shows image n.
''' </summary>
Public Class ExtractIcons
    Public Sub Extract(ByVal list As ImageList, ByVal file As String)
        list.Images.Add(Icon.ExtractAssociatedIcon(file))
    End Sub
End Class
End Namespace
