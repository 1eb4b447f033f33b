Namespace Design

    ''' <summary>
    ''' Opens the property pages (frmPropertyPage) on a NumberLed, as the designer's ComponentEditor.
    ''' </summary>
    Public Class NumberLedComponentEditor
        Inherits System.Windows.Forms.Design.WindowsFormsComponentEditor

        ''' <summary>Returns True when the pages were closed with OK.</summary>
        Public Overrides Function EditComponent(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal component As Object, ByVal owner As IWin32Window) As Boolean
            Using frm As New frmPropertyPage(CType(component, NumberLed))
                Return (frm.ShowDialog(owner) = DialogResult.OK)
            End Using
        End Function

    End Class

End Namespace
