Imports TALSALIA.Win.PrideNex

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class LicenceTests

    <Fact>
    Public Sub NewNumberLedThrowsWithoutALicence()
        ' TestGrant is Shared and tests run one at a time across the assembly, so Finally must
        ' restore the grant that every other test relies on.
        PRIDENEXLicenseProvider.TestGrant = False
        Try
            Assert.Throws(Of System.ComponentModel.LicenseException)(Function() New NumberLed())
        Finally
            PRIDENEXLicenseProvider.TestGrant = True
        End Try
    End Sub

    <Fact>
    Public Sub ShowAboutOpensTheAboutBoxWithItsIcon()
        Using led As NumberLed = NewLed()
            Dim icon As Image = Nothing
            ' cstShowAbout blocks until its dialog closes, so the handler is set first; the timer
            ' reads the icon and closes the box.
            WhenShown("frmAbout", Sub(f)
                                      icon = CType(f.Controls.Find("imgIcon", True)(0), PictureBox).Image
                                      f.Close()
                                  End Sub)
            led.cstShowAbout()
            Assert.NotNull(icon)
            Assert.Equal(New Size(32, 32), icon.Size)
        End Using
    End Sub

End Class
