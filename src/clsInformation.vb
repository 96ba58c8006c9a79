''' <summary>
''' The company and title set in IconMP3.vbproj, read from this assembly.
''' </summary>
Public Class clsInformation
    Private ReadOnly Info As New ApplicationServices.AssemblyInfo(GetType(clsInformation).Assembly)

    Public ReadOnly Property AppCompanyName() As String
        Get
            Return Info.CompanyName
        End Get
    End Property

    Public ReadOnly Property AppTitle() As String
        Get
            Return Info.Title
        End Get
    End Property
End Class
