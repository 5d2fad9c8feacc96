''' <summary>
''' Asks the user to choose entity, attribute, domain value or cancel. Each button stores its word
''' in a shared field and closes the form, and getSelection reads that word back.
''' </summary>
Public Class dialog_newEA
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Because it is Shared, the value outlives the form and keeps the last choice made. Closing
    ''' the form without a button leaves the previous value, or Nothing if no choice was ever made.
    ''' </summary>
    Public Shared selection As String
    Private Sub button_entity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_entity.Click
        dialog_newEA.selection = "entity"
        Me.Close()
    End Sub

    Private Sub button_attribute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_attribute.Click
        dialog_newEA.selection = "attribute"
        Me.Close()
    End Sub

    Private Sub button_domainvalue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_domainvalue.Click
        dialog_newEA.selection = "domainvalue"
        Me.Close()
    End Sub

    Private Sub button_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_cancel.Click
        dialog_newEA.selection = "cancel"
        Me.Close()
    End Sub
    Public Function getSelection() As String
        Return dialog_newEA.selection
    End Function
End Class
