' Carries one location and building pair together with a building address string, a limit and a
' coverage flag, all exposed as data-contract members. Each setter sends its change through the
' inherited SetFieldValue under the matching member name.
Namespace Objects.Policy
<Serializable()>
<System.Runtime.Serialization.DataContract()>
Public Class LocationBuilding
    Inherits InsObject
    <System.Runtime.Serialization.DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
    Protected m_LocationNum As IdValue

    <System.Runtime.Serialization.DataMember(Name:="LocationDisplayNum", EmitDefaultValue:=False)>
    Protected m_LocationDisplayNum As Integer

    ''' <summary>
    ''' Like LocationNum, BuildingNum starts as Nothing and its getter does not create a value, so
    ''' callers must check for Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="BuildingNum", EmitDefaultValue:=False)>
    Protected m_BuildingNum As IdValue = Nothing

    <System.Runtime.Serialization.DataMember(Name:="BuildingDisplayNum", EmitDefaultValue:=False)>
    Protected m_BuildingDisplayNum As Integer

    ''' <summary>
    ''' Address here is a plain string, not an Address object. An empty string is not the default
    ''' for a string, so it is still written.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Address", EmitDefaultValue:=False)>
    Protected m_Address As String = String.Empty
    ''' <summary>
    ''' A Limit of 0 and a HasCoverage of False equal their defaults, so they are left out of the
    ''' output and read back as 0 and False.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Limit", EmitDefaultValue:=False)>
    Protected m_Limit As Integer = 0
    <System.Runtime.Serialization.DataMember(Name:="HasCoverage", EmitDefaultValue:=False)>
    Protected m_HasCoverage As Boolean = False

    Public Property LocationNum As IdValue
        Get
            Return m_LocationNum
        End Get
        Set(value As IdValue)
            ' Each setter passes the backing field, the new value, the DataMember name and True to
            ' SetFieldValue.
            Me.SetFieldValue(Of IdValue)(m_LocationNum, value, "LocationNum", True)
        End Set
    End Property

    Public Property LocationDisplayNum As Integer
        Get
            Return m_LocationDisplayNum
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_LocationDisplayNum, value, "LocationDisplayNum", True)
        End Set
    End Property

    Public Property BuildingNum As IdValue
        Get
            Return m_BuildingNum
        End Get
        Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_BuildingNum, value, "BuildingNum", True)
        End Set
    End Property

    Public Property BuildingDisplayNum As Integer
        Get
            Return m_BuildingDisplayNum
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_BuildingDisplayNum, value, "BuildingDisplayNum", True)
        End Set
    End Property

    Public Property Address As String
        Get
            Return m_Address
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_Address, value, "Address", True)
        End Set
    End Property

    Public Property Limit As Integer
        Get
            Return m_Limit
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_Limit, value, "Limit", True)
        End Set
    End Property

    Public Property HasCoverage As Boolean
        Get
            Return m_HasCoverage
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_HasCoverage, value, "HasCoverage", True)
        End Set
    End Property
End Class
End Namespace
