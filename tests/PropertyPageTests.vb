Imports System.ComponentModel.Design
Imports TALSALIA.Win.NumberLedComponent.Design

Public Class PropertyPageTests

    <Fact>
    Public Sub APageShowsTheControlsSettings()
        ' The form's constructor reads led into its controls, and each setting below checks one
        ' such mapping.
        Using led As NumberLed = NewLed()
            led.LedType = 2
            led.Mode = 0
            led.Value = 12.5
            ' The on colour is split: its alpha of 128 goes to the alpha control, and its colour
            ' goes to the button, read back opaque.
            led.LedOnColor = Color.FromArgb(128, Color.Red)
            ' The outline style combo sits one below the property, so style 2 shows as index 1.
            ' InLineStyle maps the same way on the way back, index 0 writing 1.
            led.OutLineStyle = 2
            led.BorderShape = 1
            led.LedX = 33
            led.Captions.Add(New CaptionItem())
            Using frm As New frmPropertyPage(led)
                Assert.Equal(2, frm.cmbLedType.SelectedIndex)
                Assert.Equal("12.5", frm.txtAlpha.Text)
                ' Compared as Decimal, the type that Value holds on the alpha and X controls.
                Assert.Equal(128D, frm.vscOnColorAlpha.Value)
                Assert.Equal(Color.Red.ToArgb(), frm.cmdOnColor.BackColor.ToArgb())
                Assert.Equal(1, frm.cmbOutLineStyle.SelectedIndex)
                Assert.Equal(1, frm.cmbBorderShape.SelectedIndex)
                Assert.Equal(33D, frm.vscLedX.Value)
                Assert.Equal(1, frm.lstCaptionCollection.Items.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub OKAppliesTheGeneralPage()
        Using led As NumberLed = NewLed(), frm As New frmPropertyPage(led)
            ' The form is shown, its controls are set, and then OK's click writes the pages back
            ' to led.
            frm.Show()
            frm.cmbLedType.SelectedIndex = 0
            frm.cmbMode.SelectedIndex = 0
            frm.txtAlpha.Text = "3.5"
            frm.vscDecimals.Value = 2
            frm.vscOnColorAlpha.Value = 100
            frm.cmdOK.PerformClick()
            Assert.Equal(0, led.LedType)
            Assert.Equal(0, led.Mode)
            Assert.Equal(3.5, led.Value)
            Assert.Equal(2, led.Decimals)
            ' Yellow stays as the on colour, while its alpha of 100 comes from the alpha control.
            Assert.Equal(Color.FromArgb(100, Color.Yellow), led.LedOnColor)
            Assert.True(led.AutoRedraw)
        End Using
    End Sub

    <Fact>
    Public Sub OKAppliesTheBackgroundPage()
        Using led As NumberLed = NewLed(), frm As New frmPropertyPage(led)
            frm.Show()
            frm.cmbBorderShape.SelectedIndex = 2
            frm.cmbInlineStyle.SelectedIndex = 0
            ' Setting the button's BackColor stands for a picked colour, which OK reads back from
            ' the button.
            frm.cmdBackFillStartColor.BackColor = Color.Green
            frm.vscOutLineWidth.Value = 3
            frm.cmbEffect.SelectedIndex = 1
            frm.cmdOK.PerformClick()
            Assert.Equal(2, led.BorderShape)
            Assert.Equal(1, led.InLineStyle)
            Assert.Equal(Color.Green.ToArgb(), led.BackFillStartColor.ToArgb())
            Assert.Equal(3, led.OutLineWidth)
            Assert.Equal(1, led.Effect)
        End Using
    End Sub

    <Fact>
    Public Sub OKAppliesTheLEDPage()
        Using led As NumberLed = NewLed(), frm As New frmPropertyPage(led)
            frm.Show()
            frm.vscLedX.Value = 40
            frm.vscSegmentWidth.Value = 6
            frm.cmbDecimalShape.SelectedIndex = 1
            frm.cmdOK.PerformClick()
            Assert.Equal(40, led.LedX)
            Assert.Equal(6, led.SegmentWidth)
            Assert.Equal(1, led.DecimalShape)
        End Using
    End Sub

    <Fact>
    Public Sub OKAppliesTheCaptionPage()
        Using led As NumberLed = NewLed()
            led.Captions.Add(New CaptionItem())
            Using frm As New frmPropertyPage(led)
                frm.Show()
                frm.tabPropertyPages.SelectedTab = frm.tabCaption
                frm.txtCaptionText.Text = "Temp"
                frm.vscCaptionX.Value = 5
                frm.vscCaptionColorAlpha.Value = 200
                ' Add builds a second caption from the edited fields: Temp, at X 5, with alpha
                ' 200. Removing index 0 then drops the caption led already had, so after OK only
                ' the new one is left.
                frm.cmdCaptionAdd.PerformClick()
                frm.lstCaptionCollection.SelectedIndex = 0
                frm.cmdCaptionRemove.PerformClick()
                frm.cmdOK.PerformClick()
            End Using
            Assert.Equal(1, led.Captions.Count)
            Assert.Equal("Temp", led.Captions(0).Text)
            Assert.Equal(5, led.Captions(0).X)
            Assert.Equal(200, led.Captions(0).Color.A)
        End Using
    End Sub

    <Fact>
    Public Sub CancelLeavesTheControlUnchanged()
        Using led As NumberLed = NewLed(), frm As New frmPropertyPage(led)
            frm.Show()
            frm.cmbLedType.SelectedIndex = 0
            frm.vscLedX.Value = 40
            frm.tabPropertyPages.SelectedTab = frm.tabCaption
            frm.cmdCaptionAdd.PerformClick()
            Assert.Equal(1, frm.lstCaptionCollection.Items.Count)
            frm.cmdCancel.PerformClick()
            ' 1 and 20 are the values NewLed leaves; the caption added to the page's list never
            ' reaches led.
            Assert.Equal(1, led.LedType)
            Assert.Equal(20, led.LedX)
            Assert.Equal(0, led.Captions.Count)
        End Using
    End Sub

    <Fact>
    Public Sub RemoveWithNothingSelectedChangesNothing()
        Using led As NumberLed = NewLed()
            led.Captions.Add(New CaptionItem())
            Using frm As New frmPropertyPage(led)
                frm.Show()
                frm.tabPropertyPages.SelectedTab = frm.tabCaption
                frm.lstCaptionCollection.SelectedIndex = -1
                frm.cmdCaptionRemove.PerformClick()
                Assert.Equal(1, frm.lstCaptionCollection.Items.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheComponentEditorReturnsTrueOnOK()
        Using led As NumberLed = NewLed()
            ' EditComponent opens the page modally and returns only once it closes, so the timer
            ' handler is set first and clicks inside the dialog. The editor reports True for OK
            ' and False for Cancel.
            WhenShown("frmPropertyPage", Sub(f)
                                             Dim frm As frmPropertyPage = CType(f, frmPropertyPage)
                                             frm.cmbLedType.SelectedIndex = 2
                                             frm.cmdOK.PerformClick()
                                         End Sub)
            Assert.True(New NumberLedComponentEditor().EditComponent(led))
            Assert.Equal(2, led.LedType)
            WhenShown("frmPropertyPage", Sub(f) CType(f, frmPropertyPage).cmdCancel.PerformClick())
            Assert.False(New NumberLedComponentEditor().EditComponent(led))
        End Using
    End Sub

    <Fact>
    Public Sub TheDesignersVerbsOpenThePagesAndTheAboutBox()
        ' Creating and disposing one NewLed first sets TestGrant, so the licence check passes when
        ' the designer host creates its own NumberLed.
        NewLed().Dispose()
        Using surface As New DesignSurface()
            ' A form is the root component, so the host can create the NumberLed on it and hand
            ' back its NumberLedDesigner.
            surface.BeginLoad(GetType(Form))
            Dim host As IDesignerHost = CType(surface.GetService(GetType(IDesignerHost)), IDesignerHost)
            Dim led As NumberLed = CType(host.CreateComponent(GetType(NumberLed)), NumberLed)
            Dim verbs As DesignerVerbCollection = CType(host.GetDesigner(led), NumberLedDesigner).Verbs
            Dim opened As New List(Of String)
            WhenShown("frmPropertyPage", Sub(f)
                                             opened.Add(f.Name)
                                             CType(f, frmPropertyPage).cmdCancel.PerformClick()
                                         End Sub)
            ' Verb 0 opens the property page and verb 1 the about box. Each WhenShown is set
            ' before its verb, since both dialogs block until closed.
            verbs(0).Invoke()
            WhenShown("frmAbout", Sub(f)
                                      opened.Add(f.Name)
                                      f.Close()
                                  End Sub)
            verbs(1).Invoke()
            Assert.Equal({"frmPropertyPage", "frmAbout"}, opened)
        End Using
    End Sub

End Class
