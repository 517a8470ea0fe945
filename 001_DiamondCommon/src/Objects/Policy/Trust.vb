' Describes a trust attached to a policy image, mapped to the Trust table keyed by policy, image,
' trust number and unit number. Its name and address are stored through link tables, and its
' trustees are held as a child collection. The trust number is the row id seen through
' IObjWithUnitNum, reached by the privately declared UnitNum1, while the public UnitNum is a
' separate unit_num column. Scalar setters call SetFieldValue with True and child setters pass
' False. Child getters create empty objects on demand, and Children exposes Name, Address and
' Trustees by name over the base class's children.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

Namespace Objects.Policy

    ''' <summary>
    ''' Represents PHTrust
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(Trustee))> _
    <DataTable("Connection_Company", "Trust", "", New String() {"policy_id", "policyimage_num", "trust_num", "unit_num"})> _
    Public Class Trust
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithDisplayNum
        Implements IPDetObjWithUnitNum


#Region " Properties "


        ''' <summary>
        ''' Starts as Nothing; the UnitNum1 getter creates an empty IdValue on first read and keeps
        ''' it.
        ''' </summary>
        <DataField("trust_num")> _
        <DataMember(Name:="TrustNum", EmitDefaultValue:=False)> _
        Protected m_TrustNum As IdValue

        <DataField("unit_num")> _
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Protected m_UnitNum As Integer

        ''' <summary>
        ''' Serialized as TrustDisplayNum but exposed through DisplayNum, so the setter passes the
        ''' member name to SetFieldValue rather than the property name.
        ''' </summary>
        <DataField("display_num")> _
        <DataMember(Name:="TrustDisplayNum", EmitDefaultValue:=False)> _
        Protected m_TrustDisplayNum As Integer

        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer


        <DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As Name


        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Protected m_Address As Address

#End Region

        '''<summary>
        '''Name of the property representing row id
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            ' "TrustNum" is the name the UnitNum1 setter gives SetFieldValue and the DataMember
            ' name of m_TrustNum; the property that implements the interface is itself named
            ' UnitNum1.
            Return "TrustNum"
        End Function

        '''<summary>
        '''Name of the database field reprsenting row id
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "trust_num"
        End Function

        '''<summary>
        '''Not implemented for this object, throws NotImplementedException
        ''' </summary>
        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException()
        End Sub


        ''' <summary>
        ''' Being Private, it is reachable only through the IObjWithUnitNum interface, which keeps
        ''' the interface's IdValue unit number apart from the public Integer UnitNum below.
        ''' </summary>
        Private Property UnitNum1 As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_TrustNum Is Nothing Then m_TrustNum = New IdValue()
                Return m_TrustNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Of IdValue)(m_TrustNum, value, "TrustNum", True)

            End Set
        End Property

        ''' <summary>
        ''' A plain Integer for the unit_num column, which is the fourth column in the DataTable key
        ''' list.
        ''' </summary>
        Public Property UnitNum As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_UnitNum, value, "UnitNum", True)

            End Set
        End Property


        Public Overridable Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_TrustDisplayNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_TrustDisplayNum, value, "TrustDisplayNum", True)

            End Set
        End Property

        Public Property PackagePartNum As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)

            End Set
        End Property

        <LinkTable("TrustNameLink", New String() {"policy_id", "policyimage_num", "trust_num", "name_id"},
             New String() {"detailstatuscode_id", "added_date", "pcadded_date"})>
        Public Property Name() As Name
            Get
                If m_Name Is Nothing Then
                    m_Name = New Name()
                    ' ResetIsChanged is called on the newly created Name before it is returned.
                    ' The Address getter does the same; the Trustees getter does not.
                    m_Name.ResetIsChanged()
                End If
                Return m_Name
            End Get
            Set(ByVal Value As Name)
                Me.SetFieldValue(Of Name)(m_Name, Value, "Name", False)
            End Set
        End Property

        <LinkTable("TrustAddressLink", New String() {"policy_id", "policyimage_num", "trust_num", "address_id"},
             New String() {"detailstatuscode_id", "added_date", "pcadded_date"})>
        Public Property Address() As Address
            Get
                If m_Address Is Nothing Then
                    m_Address = New Address
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(ByVal Value As Address)
                Me.SetFieldValue(Of Address)(m_Address, Value, "Address", False)
            End Set
        End Property

        ''' <summary>
        ''' Unlike Name and Address, Trustees has no LinkTable attribute; it is reached only through
        ''' its DataMember and the Children registry.
        ''' </summary>
        Public Property Trustees As InsCollection(Of Trustee)
            Get
                If m_Trustees Is Nothing Then m_Trustees = New InsCollection(Of Trustee)()
                Return m_Trustees
            End Get
            Set(ByVal Value As InsCollection(Of Trustee))
                Me.SetFieldValue(Of InsCollection(Of Trustee))(m_Trustees, Value, "Trustees", False)
            End Set
        End Property

#Region " Children "

        ''' <summary>
        ''' This field is not serialized, so after deserialization the Children getter rebuilds the
        ''' registry on its first read.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of Trust)
        <DataMember(Name:="Trustees", EmitDefaultValue:=False)>
        Protected m_Trustees As InsCollection(Of Trustee)
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of Trust)(MyBase.Children)

                    ' The lambdas go through the lazy getters, so reading a child through the
                    ' registry on a new trust creates and stores an empty Name, Address or
                    ' Trustees collection.
                    m_Children.Add(Of Name)("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                    m_Children.Add(Of InsCollection(Of Trustee))("Trustees", Function(x) x.Trustees, Sub(x, y) x.Trustees = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

#Region " OnSerialize "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
