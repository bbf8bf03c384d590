Imports System.IO
Imports System.Reflection
Imports System.Data
Module Globals

    Public Userdata As New DataSet

    ''' <summary>
    ''' Holds -1 until some other code assigns a value.
    ''' </summary>
    Public UserRechte As Integer = -1

    Public DefaultExtension As Integer = 0

    Public Mitarbeiternr As String

    Public tgnummer As String

    Public Function ApplicationPath() As String

        ' The trailing backslash lets callers append a file name directly.
        Return Path.GetDirectoryName(Assembly.GetEntryAssembly().Location) & "\"

    End Function

    Public Applikationsdaten As New DataTable()
End Module
