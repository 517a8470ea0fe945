Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace AdministrationService.LoadAgencyCustomData

    ''' <summary>
    ''' This class inherits from the RequestDataBase and represents the data
    ''' to be processed during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' An AgencyId of 0 is omitted and arrives as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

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

#Region "Methods"

#End Region

#Region "Constructor"

#End Region

    End Class

    ''' <summary>
    ''' This class inherits from the ResponseDataBase and represents the data
    ''' to be returned during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(AgencyCustomDataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Fields"

        ''' <summary>
        ''' Nothing is omitted. The getter creates no collection, so AgencyCustomDatas may be
        ''' Nothing on either side.
        ''' </summary>
        <DataMember(Name:="AgencyCustomDatas", EmitDefaultValue:=False)>
        Private m_AgencyCustomDatas As InsCollection(Of AgencyCustomDataItem)
#End Region

#Region "Properties"

        Public Property AgencyCustomDatas() As InsCollection(Of AgencyCustomDataItem)
            Get
                Return m_AgencyCustomDatas
            End Get
            Set(ByVal value As InsCollection(Of AgencyCustomDataItem))
                m_AgencyCustomDatas = value
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' The serializer calls this just before writing the object, and it currently does nothing.
        ''' It must stay a Sub with a single StreamingContext parameter, or the serializer rejects
        ''' the type.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)


        End Sub


        ''' <summary>
        ''' Called just after the object has been written. The same signature rule applies.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub


        ''' <summary>
        ''' Called after all members have been read. Constructors do not run during deserialization,
        ''' so this is where defaults would have to be filled.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

#Region "Constructor"

#End Region

    End Class

    ''' <summary>
    ''' Represents the request message and its data to be processed
    ''' for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadAgencyCustomData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Properties"

#End Region

#Region "Methods"

#End Region

#Region "Constructor"

#End Region

    End Class

    ''' <summary>
    ''' Represents the response message and its data
    ''' that was processed from the given request message
    ''' for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadAgencyCustomData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Properties"

#End Region

#Region "Methods"

#End Region

#Region "Constructor"
#End Region

    End Class

End Namespace
