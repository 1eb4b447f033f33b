Imports TALSALIA.Win.NumberLedComponent

''' <summary>
''' A host of the NumberLed: a form holding one that shows a number, and a button that opens its
''' property pages through NumberLedComponentEditor, as a designer host would.
''' </summary>
Module Program

    Function Main() As Integer
        Dim led As NumberLed
        Try
            led = New NumberLed()
        Catch ex As System.ComponentModel.LicenseException
            Console.Error.WriteLine("NumberLed refused: " & ex.Message)
            Return 1
        End Try

        Dim frm As New Form
        frm.Text = "NumberLed example"
        frm.ClientSize = New Size(420, 160)
        led.Mode = 0
        led.Value = 1234.5
        led.Location = New Point(10, 10)
        led.Size = New Size(400, 110)
        Dim cmdProperties As New Button
        cmdProperties.Text = "Properties..."
        cmdProperties.SetBounds(10, 126, 100, 26)
        AddHandler cmdProperties.Click, Sub() Call New Design.NumberLedComponentEditor().EditComponent(led)
        frm.Controls.Add(led)
        frm.Controls.Add(cmdProperties)
        Application.Run(frm)
        Return 0
    End Function

End Module
