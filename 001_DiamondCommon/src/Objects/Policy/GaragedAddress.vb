' Describes where a policy unit is garaged: an optional Address plus flags and a state written in.
' It is stored as a VehicleGarage detail row keyed by policy, image, unit and name-address source.
' It implements the unit-number interfaces by reporting "UnitNum" and "unit_num" as the property
' and column that tie it to a parent unit. IsEmpty treats the record as present only when it has a
' non-empty address or one of four flags set. Children exposes the Address as a named child
' through lazily built accessors.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' The key list is policy_id, policyimage_num, unit_num and nameaddresssource_id;
    ''' packagepart_num, though a property here, is not among them.
    ''' </summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "VehicleGarage", "", New String() {"policy_id", "policyimage_num", "unit_num", "nameaddresssource_id"})> _
    Public Class GaragedAddress
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum
        Implements IPDetObjWithUnitNum

        ' Constructor
#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region " IPDetObjWithPackagePartNum Interface Implementation Members "

        ''' <summary>
        ''' These strings match the UnitNum property name and the unit_num DataField below; renaming
        ''' either without changing these would break that agreement.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "UnitNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "unit_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

#End Region

        ' Properties
#Region " Public Properties "

        ' Primary Key

        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Created on first read, so UnitNum never returns Nothing; a plain get on a fresh
                ' or deserialized object therefore stores a new IdValue in m_UnitNum.
                If m_UnitNum Is Nothing Then
                    m_UnitNum = New IdValue()
                End If

                Return m_UnitNum
            End Get
            Set(value As IdValue)
                MyBase.SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ' Secondary Primary Key
        Public Property NameAddressSourceId As Enums.NameAddressSource
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Enums.NameAddressSource)
                ' NameAddressSourceId is typed as the NameAddressSource enum. Its zero value, like
                ' any default here, is omitted from serialized output by EmitDefaultValue:=False.
                MyBase.SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        ' Other Fields
        Public Property GaragedInside As Boolean
            Get
                Return m_GaragedInside
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(m_GaragedInside, value, "GaragedInside", True)
            End Set
        End Property

        Public Property StateWrittenIn As Integer
            Get
                Return m_StateWrittenIn
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(m_StateWrittenIn, value, "StateWrittenIn", True)
            End Set
        End Property

        Public Property WithinCity As Boolean
            Get
                Return m_WithinCity
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(m_WithinCity, value, "WithinCity", True)
            End Set
        End Property

        Public Property IsUnincorporated As Boolean
            Get
                Return m_IsUnincorporated
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(m_IsUnincorporated, value, "IsUnincorporated", True)
            End Set
        End Property

        ' Version 3
        Public Property UsePolicyHolderAddress As Boolean
            Get
                Return m_UsePolicyHolderAddress
            End Get
            Set(value As Boolean)
                MyBase.SetFieldValue(m_UsePolicyHolderAddress, value, "UsePolicyHolderAddress", True)
            End Set
        End Property

        ' Version 4
        <DataMember(Name:="ExternalId", EmitDefaultValue:=False)> _
        Public Property ExternalId As String

        Public Overrides ReadOnly Property IsEmpty As Boolean
            Get
                ' Inverts HasGaragedAddress, so emptiness depends only on the address and the four
                ' flags it checks.
                Return Not Me.HasGaragedAddress()
            End Get
        End Property

        Private Function HasGaragedAddress() As Boolean
            ' Address is checked for Nothing before IsEmpty is called, so an unset address does
            ' not throw; the If(...) expression just yields Not Address.IsEmpty(). With no address
            ' and all four flags False the result is False, and IsEmpty is True. Setting only
            ' WithinCity makes it True without any address. PackagePartNum, StateWrittenIn and
            ' ExternalId play no part.
            If Me.Address IsNot Nothing AndAlso If(Not Me.Address.IsEmpty(), True, False) Then
                Return True
            End If

            If WithinCity OrElse GaragedInside OrElse UsePolicyHolderAddress OrElse IsUnincorporated Then
                Return True
            End If

            Return False
        End Function

        ' Use this instead of Property Populated/IsNew.
        ' Version 2
        Public Property Address As Address
            Get
                Return m_Address
            End Get
            Set(ByVal Value As Address)
                ' Address passes False as SetFieldValue's last argument, where every other setter
                ' in this class passes True.
                MyBase.SetFieldValue(m_Address, Value, "Address", False)
            End Set
        End Property

        Public Overrides ReadOnly Property Children As Diamond.Common.Objects.Children
            Get
                If m_Children Is Nothing Then
                    ' Built on first use around the base Children. The Address entry supplies a
                    ' getter and a setter lambda, so code working through Children can read and
                    ' replace the child by the name "Address".
                    m_Children = New Children(Of GaragedAddress)(MyBase.Children)

                    m_Children.Add(
                        "Address", Function(x) x.Address,
                        Sub(x, y) x.Address = y)
                End If

                Return m_Children
            End Get
        End Property
#End Region


        ' Members
#Region " Protected and Friend Members "
        ' Data

        ' Version 1
        <DataField("unit_num"), DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Protected m_UnitNum As IdValue

        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Protected m_NameAddressSourceId As NameAddressSource

        <DataField("garaged_inside"), DataMember(Name:="GaragedInside", EmitDefaultValue:=False)> _
        Protected m_GaragedInside As Boolean

        ''' <summary>
        ''' m_StateWrittenIn has a DataMember but no DataField, so unlike its neighbours it is not
        ''' paired with a VehicleGarage column.
        ''' </summary>
        <DataMember(Name:="StateWrittenIn", EmitDefaultValue:=False)> _
        Protected m_StateWrittenIn As Integer

        <DataField("within_city"), DataMember(Name:="WithinCity", EmitDefaultValue:=False)> _
        Protected m_WithinCity As Boolean

        <DataField("is_unincorporated"), DataMember(Name:="IsUnincorporated", EmitDefaultValue:=False)> _
        Protected m_IsUnincorporated As Boolean

        ' Version 3
        <DataField("use_policyholder_address"), DataMember(Name:="UsePolicyHolderAddress", EmitDefaultValue:=False)> _
        Protected m_UsePolicyHolderAddress As Boolean

        ' Version 4
        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Protected m_Address As Address

        ''' <summary>
        ''' Marked NonSerialized and not a data member, so neither serializer carries it. After
        ''' deserialization it is Nothing, and the Children getter builds it again.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of GaragedAddress)

#End Region

    End Class

End Namespace
