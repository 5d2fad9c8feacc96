Public Class frmEAdetail
    ''' <summary>
    ''' Shared, so the entity is still readable through getEntity after the form closes, and each
    ''' constructor replaces it.
    ''' </summary>
    Public Shared oEntity As New EAdetailClass
    Public Shared bUpdate As Boolean = False
    Dim parentNodes As New Collection

    Public Sub New()
        ' Initialize variables
        InitializeComponent()
        oEntity = New EAdetailClass
    End Sub
    Public Sub New(ByVal inEntity As EAdetailClass)
        InitializeComponent()
        oEntity = New EAdetailClass
        oEntity = inEntity
    End Sub

    Private Sub frmEAdetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set variables
        bUpdate = False

        ' Load current contents into form
        txtLabel.Text = oEntity.EntityLabel
        ' Filling the boxes fires TextChanged, so OK is enabled on open only when all three
        ' already hold text.
        txtDef.Text = oEntity.EntityDef
        txtDefSource.Text = oEntity.DefSource

        ' Fill combo_parentnode with values from existing tree - necessary only for the detailed description tree, NOT the overview tree
        combo_parentnode.Items.Clear()
        Dim n As TreeNode
        ' Nodes are added in depth-first pre-order. Combo index i and parentNodes item i+1 must
        ' refer to the same node.
        For Each n In frmTabDetailedDescription.treeNodes
            recursiveTreeView(n)
        Next

        ' Select the ROOT node as the parent by default and make the combo box disabled so that it cannot be modified
        combo_parentnode.SelectedIndex = combo_parentnode.FindString("ROOT")
        combo_parentnode.Enabled = False

    End Sub
    ''' <summary>
    ''' Adds to the combo and to parentNodes in the same step, so the two lists stay aligned.
    ''' </summary>
    Private Sub recursiveTreeView(ByVal n As TreeNode)
        ' Add this node to the combo
        combo_parentnode.Items.Add(n.Text)
        parentNodes.Add(n)


        ' Process all the children
        Dim ns As TreeNode
        For Each ns In n.Nodes
            recursiveTreeView(ns)
        Next

    End Sub

    ''' <summary>
    ''' oEntity is changed only when all three fields are filled. Otherwise the form stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Check to see if text fields are entered

        If txtLabel.Text = "" Then
            MessageBox.Show("The entity needs a label!", "Insufficient information in description", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf txtDef.Text = "" Then
            MessageBox.Show("The entity needs a definition!", "Insufficient information in description", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf txtDefSource.Text = "" Then
            MessageBox.Show("The entity needs a definition source!", "Insufficient information in description", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            'Data is OK
            oEntity.EntityLabel = txtLabel.Text
            oEntity.EntityDef = txtDef.Text
            oEntity.DefSource = txtDefSource.Text
            ' The entity type comes from the detailed description tab, not from this form.
            oEntity.EntityType = frmTabDetailedDescription.getEntityType()
            bUpdate = True

            ' Set the parent node to add to; add 1 to the index because index starts with 1 in parentNodes collection
            Dim n As TreeNode = parentNodes.Item(combo_parentnode.SelectedIndex + 1)
            frmTabDetailedDescription.setSelectedNode2Add(combo_parentnode.SelectedItem.ToString, n)

            Me.Close()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bUpdate = False
        Me.Close()
    End Sub

    Private Sub txtLabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLabel.TextChanged
        checkRequiredFields()
    End Sub

    ''' <summary>
    ''' OK needs text other than whitespace in all three fields. Each box's TextChanged calls this.
    ''' </summary>
    Private Sub checkRequiredFields()
        ' Enable or disable button depending on whether text was entered
        If txtDef.Text.Trim = "" Or txtDefSource.Text.Trim = "" Or txtLabel.Text.Trim = "" Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub


    Private Sub txtDef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDef.TextChanged
        checkRequiredFields()
    End Sub

    Private Sub txtDefSource_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDefSource.TextChanged
        checkRequiredFields()
    End Sub

    Public Function getUpdated() As Boolean
        Return bUpdate
    End Function

    Public Function getEntity() As EAdetailClass
        Return oEntity
    End Function

    Private Sub button_example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_example.Click
        ' Add info dialog

        Dim d As New dialog_help("EAdetail")
        d.ShowDialog()
    End Sub
End Class
