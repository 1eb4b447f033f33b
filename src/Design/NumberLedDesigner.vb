Imports System.ComponentModel.Design

Namespace Design

    ''' <summary>
    ''' The NumberLed's designer: its verbs open the property pages and the About box.
    ''' </summary>
    Public Class NumberLedDesigner
        Inherits System.Windows.Forms.Design.ControlDesigner

        Private m_Verbs As DesignerVerbCollection

        Public Overrides ReadOnly Property Verbs() As DesignerVerbCollection
            Get
                If (m_Verbs Is Nothing) Then
                    m_Verbs = New DesignerVerbCollection(New DesignerVerb() { _
                        New DesignerVerb("Property Pages...", AddressOf OnPropertyPages), _
                        New DesignerVerb("About...", AddressOf OnAbout)})
                End If
                Return m_Verbs
            End Get
        End Property

        Private Sub OnPropertyPages(ByVal sender As Object, ByVal e As EventArgs)
            Call New NumberLedComponentEditor().EditComponent(Me.Component)
        End Sub

        Private Sub OnAbout(ByVal sender As Object, ByVal e As EventArgs)
            CType(Me.Component, NumberLed).cstShowAbout()
        End Sub

    End Class

End Namespace
