''' <summary>
''' Holds one contact's details: a PrimaryPerson flag that starts True, person, organization and
''' position, a list of address lines, phone, TDD, fax, email, hours and instructions. Address lines
''' live in a private StringCollection that is reached only through AddrCount, the default indexer
''' AddrFetch, AddressAdd, AddrRemove and AddrUpdate, all zero-based. The indexer and AddrRemove
''' check the index and show an error MessageBox instead of throwing. After the dialog closes, the
''' caller gets Nothing from the indexer, and AddrRemove leaves the list unchanged.
''' </summary>
Public Class ContactInfo

    'properties of a contact information
    Private m_bConPrimPerson As Boolean = True
    Private m_sConPerson As String = ""
    Private m_sConOrg As String = ""
    Private m_sConPosition As String = ""

    Private m_csConAddress As New Specialized.StringCollection

    Private m_sConVtel As String = ""
    Private m_sConTDDtel As String = ""
    Private m_sFaxTel As String = ""
    Private m_sConEmail As String = ""
    Private m_sHoursOfService As String = ""
    Private m_sConInstruct As String = ""

    Public Property PrimaryPerson() As Boolean
        Get
            Return Me.m_bConPrimPerson
        End Get
        Set(ByVal Value As Boolean)
            Me.m_bConPrimPerson = Value
        End Set
    End Property
    Public Property Person() As String
        Get
            Return Me.m_sConPerson
        End Get
        Set(ByVal strValue As String)
            Me.m_sConPerson = strValue
        End Set
    End Property
    Public Property Organization() As String
        Get
            Return Me.m_sConOrg
        End Get
        Set(ByVal strValue As String)
            Me.m_sConOrg = strValue
        End Set
    End Property
    Public Property Position() As String
        Get
            Return Me.m_sConPosition
        End Get
        Set(ByVal strValue As String)
            Me.m_sConPosition = strValue
        End Set
    End Property
    Public ReadOnly Property AddrCount() As Integer
        Get
            Return Me.m_csConAddress.Count
        End Get
    End Property

    ''' <summary>
    ''' This is the default property, so a caller can write contact(0) for the first line. An index
    ''' of -1, or one equal to AddrCount, shows the dialog and returns Nothing.
    ''' </summary>
    Default Public ReadOnly Property AddrFetch(ByVal cIndex As Integer) As String
        Get
            If cIndex >= 0 And cIndex < Me.m_csConAddress.Count Then
                Return Me.m_csConAddress.Item(cIndex)
            Else
                MessageBox.Show("Index out of bounds of collection", "Contact Information Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If
        End Get
    End Property

    Public Sub AddressAdd(ByVal addrLine As String)
        Me.m_csConAddress.Add(addrLine)
    End Sub

    Public Sub AddrRemove(ByVal value As Integer)
        ' Chr(13) and Chr(10) are a carriage return and line feed, which put the reason on its own
        ' line in the dialog.
        Dim errMsg As String = "Attempt to remove contact address " & value.ToString & " failed." + Chr(13) + Chr(10)
        If value < 0 Then
            errMsg = errMsg + "Index values must be greater than or equal to zero!"
            MessageBox.Show(errMsg, "Index outside of lower bound", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            'we just assured that value is >= zero
            'AddressCount exceeds the index by 1 so
            'we want AddressCount > value, otherwise
            'throw and error
            If value < Me.m_csConAddress.Count Then
                'we want to remove at value, not at value-1 or
                'value+1 because index values are relative to 0
                Me.m_csConAddress.RemoveAt(value)
            Else
                ' For example, with 2 lines, AddrRemove(2) fails here and reports "There are only
                ' 2 addresses!", while AddrRemove(1) removes the second line.
                errMsg = errMsg + "There are only " & Me.m_csConAddress.Count.ToString & " addresses!"
                MessageBox.Show(errMsg, "Index value error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Public Sub AddrUpdate(ByVal sAddress As String, ByVal curindex As Integer)
        ' Replaces the line at curindex by inserting the new text before it and then removing the
        ' old line, which has moved up by one. For example, with A,B,C, AddrUpdate("X",1) inserts
        ' to give A,X,B,C, and removing index 2 leaves A,X,C. There is no index check or dialog
        ' here, so an out-of-range index raises the StringCollection's exception.
        m_csConAddress.Insert(curindex, sAddress)
        m_csConAddress.RemoveAt(curindex + 1)
    End Sub

    Public Property VoiceTel() As String
        Get
            Return Me.m_sConVtel
        End Get
        Set(ByVal strValue As String)
            Me.m_sConVtel = strValue
        End Set
    End Property
    Public Property TDDtel() As String
        Get
            Return Me.m_sConTDDtel
        End Get
        Set(ByVal strValue As String)
            Me.m_sConTDDtel = strValue
        End Set
    End Property
    Public Property FaxTel() As String
        Get
            Return Me.m_sFaxTel
        End Get
        Set(ByVal strValue As String)
            Me.m_sFaxTel = strValue
        End Set
    End Property
    Public Property Email() As String
        Get
            Return Me.m_sConEmail
        End Get
        Set(ByVal strValue As String)
            Me.m_sConEmail = strValue
        End Set
    End Property
    Public Property Hours() As String
        Get
            Return Me.m_sHoursOfService
        End Get
        Set(ByVal strValue As String)
            Me.m_sHoursOfService = strValue
        End Set
    End Property
    Public Property Instructions() As String
        Get
            Return Me.m_sConInstruct
        End Get
        Set(ByVal strValue As String)
            Me.m_sConInstruct = strValue
        End Set
    End Property
End Class
