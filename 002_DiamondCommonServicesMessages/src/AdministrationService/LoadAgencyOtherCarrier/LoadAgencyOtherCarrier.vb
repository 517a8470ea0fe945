' Carries an agency id to the service and a collection of Name objects back, as WCF data and
' message contracts. Request and Response wrap the data classes in named messages through the
' generic base classes. The response collection is created on first read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadAgencyOtherCarrier

    <DataContract()> _
    Public Class RequestData

        Inherits RequestDataBase

#Region "Data Members"

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' KnownType uses the full type path, while the field uses the imported Name type; this is the
    ''' same type that appears as the Name argument of DataMember.
    ''' </summary>
    <DataContract(), _
     KnownType(GetType(Diamond.Common.Objects.Name))> _
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Data Members"

        ''' <summary>
        ''' A Nothing collection is not written, so a receiver may start with Nothing here.
        ''' </summary>
        <DataMember(Name:="OtherCarriers", EmitDefaultValue:=False)> _
        Private m_OtherCarriers As InsCollection(Of Name)

#End Region

#Region "Constructors"
#End Region


#Region "Properties"
        ''' <summary>
        ''' Read-only, so callers add items instead of replacing the collection. A Nothing field
        ''' becomes an empty collection on first read, and that empty collection is written if the
        ''' object is serialized afterwards.
        ''' </summary>
        Public ReadOnly Property OtherCarriers() As InsCollection(Of Name)
            Get
                If m_OtherCarriers Is Nothing Then
                    m_OtherCarriers = New InsCollection(Of Name)
                End If
                Return m_OtherCarriers
            End Get
        End Property

#End Region

#Region " Data contract serialization hooks for serialization compatibility "

        ''' <summary>
        ''' The serializer calls this before writing; logic placed here runs on every send.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' WrapperName must match on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAgencyOtherCarrier.Request")> _
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyOtherCarrier.Response")> _
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
