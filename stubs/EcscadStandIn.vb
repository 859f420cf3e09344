' Stand-in for the CAD system that the main window drives through COM ("ecscad.Application").
' The CAD system is a host program that is not rebuilt here, and there is no COM under Mono, so
' a build that is not made on Windows compiles this file into the program: its GetObject takes
' the place of the COM call. It stands for a running CAD system with one open page, kept in the
' page file that the environment variable ECSCAD_PAGE names: UTF-8 lines Name=Value with
' Project, Inst, Page and Desc<n> for field n as GetDesc and SetDesc number it.

Public Module EcscadStandIn

    ''' <summary>
    ''' Attaches to the running CAD system; raises error 429, as the real call does, when
    ''' ECSCAD_PAGE names no existing page file.
    ''' </summary>
    Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
        Dim file = Environment.GetEnvironmentVariable("ECSCAD_PAGE")
        If String.IsNullOrEmpty(file) OrElse Not IO.File.Exists(file) Then Err.Raise(429)
        Return New EcscadApplication(file)
    End Function

    Friend Function ReadPage(file As String) As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)
        For Each line In IO.File.ReadAllLines(file, Text.Encoding.UTF8)
            Dim i = line.IndexOf("="c)
            If i > 0 Then values(line.Substring(0, i)) = line.Substring(i + 1)
        Next
        Return values
    End Function

End Module

Public Class EcscadApplication
    Public Visible As Boolean
    Public ReadOnly Project As EcscadProject
    Public ReadOnly Page As EcscadPage

    Public Sub New(file As String)
        Project = New EcscadProject(file)
        Page = New EcscadPage(file)
    End Sub
End Class

Public Class EcscadProject
    Private ReadOnly file As String

    Public Sub New(file As String)
        Me.file = file
    End Sub

    ''' <summary>0 when the page file names no project, else the id 1.</summary>
    Public Function GetActive() As Integer
        Dim name As String = Nothing
        ReadPage(file).TryGetValue("Project", name)
        Return If(String.IsNullOrEmpty(name), 0, 1)
    End Function
End Class

Public Class EcscadPage
    Private ReadOnly file As String
    Private values As New Dictionary(Of String, String)

    Public Sub New(file As String)
        Me.file = file
    End Sub

    ''' <summary>Reads the page file; gives the page's id 1.</summary>
    Public Function GetActive() As Integer
        values = ReadPage(file)
        Return 1
    End Function

    Public Function GetDesc(n As Integer) As String
        Return Value("Desc" & n)
    End Function

    Public Sub SetDesc(n As Integer, text As String)
        values("Desc" & n) = text
    End Sub

    ''' <summary>Writes all values back to the page file: 0, or 1 when it can't write.</summary>
    Public Function Modify() As Integer
        Try
            IO.File.WriteAllLines(file, values.Select(Function(v) v.Key & "=" & v.Value))
            Return 0
        Catch ex As Exception
            Return 1
        End Try
    End Function

    Public ReadOnly Property Project As String
        Get
            Return Value("Project")
        End Get
    End Property

    Public ReadOnly Property Inst As String
        Get
            Return Value("Inst")
        End Get
    End Property

    Public ReadOnly Property Page As String
        Get
            Return Value("Page")
        End Get
    End Property

    Private Function Value(name As String) As String
        Dim v As String = Nothing
        values.TryGetValue(name, v)
        Return If(v, "")
    End Function
End Class
