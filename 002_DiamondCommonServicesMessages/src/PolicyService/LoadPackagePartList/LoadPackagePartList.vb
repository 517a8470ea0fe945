' Defines the request and response messages for listing the package parts of a policy image. The
' request names a policy id and an image number and carries a CalledFromClaims flag. The reply
' holds DataItem entries, and each entry pairs a package part number with its type description.
' Callbacks on DataItem keep a blank description out of the payload and ensure that it reads as
' String.Empty. Request and Response bind these data classes to the LoadPackagePartList wrapper
' names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Catalogs
Imports Diamond.Common.Objects
Imports Diamond.Common.Types
Imports Diamond.Common.Services.Params
Imports Diamond.Common.Attributes

Namespace PolicyService.LoadPackagePartList
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32
        ''' <summary>
        ''' The flag is only written when True; a missing element reads back as False, which matches
        ''' the initializer.
        ''' </summary>
        <DataMember(Name:="CalledFromClaims", EmitDefaultValue:=False)>
        Private m_CalledFromClaims As Boolean = False

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Int32)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property CalledFromClaims() As Boolean
            Get
                Return m_CalledFromClaims
            End Get
            Set(ByVal value As Boolean)
                m_CalledFromClaims = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One row of the package part list; it derives from InsObject rather than from
    ''' ResponseDataBase.
    ''' </summary>
    <DataContract()>
    Public Class DataItem
        Inherits InsObject

        ''' <summary>
        ''' DataField tags the field with packagepart_num, which is separate from the wire name
        ''' PackagePartNum given by DataMember. A value of 0 is omitted when serialized.
        ''' </summary>
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Private m_PackagePartNum As Int32
        <DataField("dscr")>
        <DataMember(Name:="PackagePartTypeDescription", EmitDefaultValue:=False)>
        Private m_PackagePartTypeDescription As String = String.Empty

        Public Property PackagePartNum() As Int32
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                m_PackagePartNum = value
            End Set
        End Property

        Public Property PackagePartTypeDescription() As String
            Get
                Return m_PackagePartTypeDescription
            End Get
            Set(ByVal value As String)
                m_PackagePartTypeDescription = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Blank or whitespace descriptions become Nothing so that they are left out of the
            ' payload.
            If String.IsNullOrWhiteSpace(m_PackagePartTypeDescription) Then m_PackagePartTypeDescription = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' After writing, Nothing is turned back into String.Empty, so the item still holds a
            ' string; for example, "  " ends up as "".
            If m_PackagePartTypeDescription Is Nothing Then m_PackagePartTypeDescription = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A missing description element leaves Nothing after reading, and this sets it to
            ' String.Empty.
            If m_PackagePartTypeDescription Is Nothing Then m_PackagePartTypeDescription = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' KnownType registers DataItem with the serializer for the entries inside DataItems.
    ''' </summary>
    <DataContract(), KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of DataItem)

        ''' <summary>
        ''' The property is read-only and creates its collection on first read, so callers never see
        ''' Nothing. Deserialization writes the private field directly.
        ''' </summary>
        Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
            Get
                ' Reading DataItems before the reply is sent turns an absent element into an empty
                ' DataItems element, because only Nothing is skipped.
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of DataItem)
                Return m_DataItems
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadPackagePartList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadPackagePartList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
