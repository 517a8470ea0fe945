' Defines the LoadMakes call and its Make record. The request payload always sends a lookup type,
' plus company, LOB, make, policy, policy image, vehicle and version numbers that are left off the
' wire when they are zero or Nothing. The response payload returns a lazily created collection of
' Make items. Request and Response wrap the two payloads as message contracts. Make adjusts
' Description around serialization so that, after reading or writing, the in-memory value is an
' empty string rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy


Namespace VinService.LoadMakes

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue True sends Unknown explicitly. The initializer applies only to
        ''' instances created in code, not to ones the serializer reads into.
        ''' </summary>
        <DataMember(Name:="VehicleInfoLookupTypeId", EmitDefaultValue:=True)>
        Private m_VehicleInfoLookupTypeId As VehicleInfoLookupType.VehicleInfoLookupType = VehicleInfoLookupType.VehicleInfoLookupType.Unknown
        Public Property VehicleInfoLookupTypeId() As VehicleInfoLookupType.VehicleInfoLookupType
            Get
                Return m_VehicleInfoLookupTypeId
            End Get
            Set(ByVal value As VehicleInfoLookupType.VehicleInfoLookupType)
                m_VehicleInfoLookupTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Protected rather than Private, so derived request types can reach it directly; 0 is not
        ''' written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule as m_CompanyId: protected, and a value of 0 is left off the wire.
        ''' </summary>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        <DataMember(Name:="MakeId", EmitDefaultValue:=False)>
        Private m_MakeId As Integer

        Public Property MakeId() As Integer
            Get
                Return m_MakeId
            End Get
            Set(ByVal value As Integer)
                m_MakeId = value
            End Set
        End Property

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
        Private m_VehicleNum As IdValue
        ''' <summary>
        ''' Creates the IdValue on first read, so callers get an instance without a null check. Once
        ''' created, it is no longer Nothing and is serialized; assigning Nothing makes the next
        ''' read create a fresh one.
        ''' </summary>
        Public Property VehicleNum() As IdValue
            Get
                If m_VehicleNum Is Nothing Then m_VehicleNum = New IdValue
                Return m_VehicleNum
            End Get
            Set(ByVal value As IdValue)
                m_VehicleNum = value
            End Set
        End Property

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' KnownType lists Make and ModelISOMake so the serializer accepts those types in this payload.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Policy.ModelISOMake))>
    <KnownType(GetType(Make))>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Items", EmitDefaultValue:=False)>
        Private m_Items As InsCollection(Of Make)
        ''' <summary>
        ''' Read-only and lazily created, so a caller adds to the returned collection rather than
        ''' assigning one. If the message had no Items element, the field stays Nothing until this
        ''' getter first runs.
        ''' </summary>
        Public ReadOnly Property Items() As InsCollection(Of Make)
            Get
                If m_Items Is Nothing Then
                    m_Items = New InsCollection(Of Make)
                End If
                Return m_Items
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <MessageContract(WrapperName:="LoadMakes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="LoadMakes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    ''' <summary>
    ''' Marked both Serializable and DataContract, so it can take part in binary serialization as
    ''' well as data contract serialization; the data contract path writes only the DataMember
    ''' fields.
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class Make
        Inherits InsObject
        ''' <summary>
        ''' DataFieldAttribute gives each field a name. MakeId, Description and ISOMake pass True as
        ''' the second argument, while IsForeign passes only the name.
        ''' </summary>
        <DataFieldAttribute("make_id", True)>
        <DataMember(Name:="MakeId", EmitDefaultValue:=False)>
        Private m_MakeId As Integer

        Public Property MakeId() As Integer
            Get
                Return m_MakeId
            End Get
            Set(ByVal value As Integer)
                m_MakeId = value
            End Set
        End Property

        <DataFieldAttribute("dscr", True)>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        <DataFieldAttribute("isomake", True)>
        <DataMember(Name:="ISOMake", EmitDefaultValue:=False)>
        Private m_ISOMake As String

        Public Property ISOMake() As String
            Get
                Return m_ISOMake
            End Get
            Set(ByVal value As String)
                m_ISOMake = value
            End Set
        End Property

        <DataFieldAttribute("isforeign")>
        <DataMember(Name:="IsForeign", EmitDefaultValue:=False)>
        Protected m_IsForeign As Boolean
        Public Property IsForeign() As Boolean
            Get
                Return m_IsForeign
            End Get
            Set(ByVal value As Boolean)
                ' Unlike the other setters in this file, this one does not assign the field
                ' directly. It goes through the inherited SetFieldValue, passing the field by
                ' reference, the property name and True.
                SetFieldValue(Of Boolean)(m_IsForeign, value, "IsForeign", True)
            End Set
        End Property

        ''' <summary>
        ''' Code has no DataFieldAttribute, unlike the other fields of Make, and no callback
        ''' normalizes it, so it can be Nothing after reading.
        ''' </summary>
        <DataMember(Name:="Code", EmitDefaultValue:=False)>
        Private m_Code As String

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        ''' <summary>
        ''' A blank Description, for example "  ", is set to Nothing so EmitDefaultValue False
        ''' leaves it out of the message.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Restores the field after writing, so a description that was blank is now "" rather than
        ''' its original whitespace.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' An absent Description element reads back as Nothing, and this replaces it with an empty
        ''' string; ISOMake and Code get no such treatment.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

    End Class

End Namespace
