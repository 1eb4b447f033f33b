Imports TALSALIA.Win.PrideNex

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class LicenceTests

    <Fact>
    Public Sub NewNumberLedThrowsWithoutALicence()
        PRIDENEXLicenseProvider.TestGrant = False
        Try
            Assert.Throws(Of System.ComponentModel.LicenseException)(Function() New NumberLed())
        Finally
            PRIDENEXLicenseProvider.TestGrant = True
        End Try
    End Sub

End Class
