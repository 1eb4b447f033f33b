' Stand-in for the maker's licensing library TALSALIA.Win.PrideNex, which can't be had here.
' It grants no licence: NumberLed's LicenseManager.Validate call fails, as it must without one.
' No key, start, setting or date passes it; only the test project's own call sets TestGrant.
Imports System.ComponentModel

Public Class PRIDENEXLicenseProvider
    Inherits LicenseProvider

    ''' <summary>Set only by the test project (InternalsVisibleTo), so its tests run behind the check.</summary>
    Friend Shared TestGrant As Boolean = False

    Public Overrides Function GetLicense(ByVal context As LicenseContext, ByVal type As Type, ByVal instance As Object, ByVal allowExceptions As Boolean) As License
        If TestGrant Then Return New TestLicense(type.FullName)
        If allowExceptions Then Throw New LicenseException(type, instance, "No licence is granted for " & type.FullName & ".")
        Return Nothing
    End Function

    Private Class TestLicense
        Inherits License

        Private ReadOnly m_Key As String

        Public Sub New(ByVal key As String)
            m_Key = key
        End Sub

        Public Overrides ReadOnly Property LicenseKey() As String
            Get
                Return m_Key
            End Get
        End Property

        Public Overrides Sub Dispose()
        End Sub
    End Class
End Class
