Imports System.Windows.Forms

Public Class frmEAlinks
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so every open instance reads the values from the most recent constructor call.
    ''' </summary>
    Shared sRootDesc As String = ""
    Shared iRootIndex As Integer = 0
    Shared sRootType As String = ""
    Shared sPdelim As String = ChrW(&HA3)   ' delimiter for parts of domain

    ''' <summary>
    ''' sRoot is matched against "entity" and "domain"; any other value is handled as an attribute.
    ''' </summary>
    Sub New(ByVal sDesc As String, ByVal iRoot As Integer, ByVal sRoot As String)

        MyBase.new()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ' Assign values passed when form is called
        sRootDesc = sDesc               ' Description of root
        iRootIndex = iRoot              ' Index of root 
        sRootType = sRoot               ' Type of root - domain, entity, attribute

    End Sub


  Private Sub frmEAlinks_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' initialise variables
    Dim EAclass As New EAdetailClass()                    ' Entity class
    Dim AttC As New AttribClass()           ' Attribute data class
    Dim Dom As New AttribDomain_Enum()      ' Enumerated domain class 
    Dim Rng As New AttribDomain_Range()     ' Range domain class
    Dim coll As New Microsoft.VisualBasic.Collection()      ' collection of children

    Dim sListitem As String
    Dim sDomType As String = ""
    Dim iMaxitems As Integer = 0
    Dim iItem As Integer = 0
    Dim iIndex As Integer = 0
    Dim sCodeElements() As String

    sListitem = ""

    ' Initialise form values
    txtRoot.ReadOnly = False
    txtRoot.Text = sRootDesc
    txtRoot.ReadOnly = True
    lboxBranch.Items.Clear()

    ' Get the root information
    If sRootType = "entity" Then
        EAclass = frmTabDetailedDescription.cEAentities.Item(iRootIndex)
        coll = EAclass.AttribColl

        ' Read through the collection Of attributes listing the labels
        iMaxitems = coll.Count
        ' The collection holds indexes into frmTabDetailedDescription.cEAttribs, not the attributes themselves;
        ' Collection is 1-based, and an empty one skips the loop.
        For iItem = 1 To iMaxitems
            iIndex = coll(iItem)
            AttC = frmTabDetailedDescription.cEAttribs.Item(iIndex)
            sListitem = AttC.Label

            lboxBranch.Items.Add(sListitem)
        Next iItem

    ElseIf sRootType = "domain" Then
        ' cEAdomtype and cEAdomains share an index, and the type string picks the class the domain
        ' entry is read as. Codeset and unrepresentable entries are plain strings with no branches.
        sDomType = frmTabDetailedDescription.cEAdomtypes.Item(iRootIndex)
        If sDomType = "enum" Then
            Dom = frmTabDetailedDescription.cEAdomains.Item(iRootIndex)
            coll = Dom.MoreAttributes
        ElseIf sDomType = "range" Then
            Rng = frmTabDetailedDescription.cEAdomains.Item(iRootIndex)
            coll = Rng.MoreAttributes
        End If

        ' Read through the collection Of attributes listing the labels
        iMaxitems = coll.Count
        For iItem = 1 To iMaxitems
            iIndex = coll(iItem)
            AttC = frmTabDetailedDescription.cEAttribs.Item(iIndex)
            sListitem = AttC.Label

            lboxBranch.Items.Add(sListitem)
        Next iItem

    Else
        ' Read through the collection Of domains listing the values
        AttC = frmTabDetailedDescription.cEAttribs.Item(iRootIndex)
        coll = AttC.DomainValues
        iMaxitems = coll.Count
        For iItem = 1 To iMaxitems
            iIndex = coll(iItem)
            sDomType = frmTabDetailedDescription.cEAdomtypes.Item(iIndex)
            Select Case sDomType

                Case "enum"
                    Dom = frmTabDetailedDescription.cEAdomains.Item(iIndex)
                    sListitem = "Enumerated: " & Dom.DomainValue
                Case "range"
                    Rng = frmTabDetailedDescription.cEAdomains.Item(iIndex)
                    sListitem = "Range: " & "min" & " = " & Rng.DomMinimum & "  max" & " = " & Rng.DomMaximum
                Case "codeset"
                    ' Codeset entries are stored as plain strings; only the text before the first
                    ' sPdelim is shown.
                    sListitem = frmTabDetailedDescription.cEAdomains.Item(iIndex)
                    sCodeElements = Split(sListitem, sPdelim)
                    sListitem = "Codeset: " & sCodeElements(0)
                Case "unrep"
                    sListitem = frmTabDetailedDescription.cEAdomains.Item(iIndex)
                    ' Entries longer than 60 characters are cut; shorter ones appear whole.
                    sListitem = "Unrepresentable: " & Strings.Left(sListitem, 60)
                Case Else
                    MessageBox.Show("Domain Value Type out of range", "Attribute Error", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select

            lboxBranch.Items.Add(sListitem)
        Next iItem

    End If
    ' iMaxitems stays 0 when the chosen collection is empty, so the list gets a placeholder line
    ' instead of staying blank.
    If iMaxitems = 0 Then
        sListitem = "No branches attached to this root"
        lboxBranch.Items.Add(sListitem)
    End If

  End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()          ' close form and return
    End Sub
End Class
