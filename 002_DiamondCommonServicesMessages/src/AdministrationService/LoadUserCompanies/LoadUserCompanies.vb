' Defines the request and response data for LoadUserCompanies, along with its request message: the
' request carries a user id as a Long, and the response returns a collection of Company objects
' from the static data manager.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.AdministrationService
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace AdministrationService.LoadUserCompanies
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Stored as a Long, unlike the Integer ids in the other requests; a value of 0 is not
        ''' written to the message.
        ''' </summary>
        <DataMember(Name:="UserID", EmitDefaultValue:=False)>
        Private m_UserID As Long

#Region "Properties"
        Public Property UserID() As Long
            Get
                Return m_UserID
            End Get
            Set(ByVal value As Long)
                m_UserID = value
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
    <KnownType(GetType(Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Company is named with its full Global path and listed as a known type so the serializer
        ''' can resolve it when the collection is read back.
        ''' </summary>
        <DataMember(Name:="Companies", EmitDefaultValue:=False)>
        Private m_Companies As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)

#Region "Properties"

        Public Property Companies() As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)
            Get
                Return m_Companies
            End Get
            Set(ByVal value As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company))
                m_Companies = value
            End Set
        End Property
#End Region

#Region "Methods"

        ''' <summary>
        ''' The serializer finds these callbacks by their attributes and requires the single
        ''' StreamingContext parameter; with empty bodies they leave serialization unchanged.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)


        End Sub


        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub


        ''' <summary>
        ''' Runs after all members are read, and since constructors are skipped, it is the only code
        ''' in this class that runs on the receiving side.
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
    <MessageContract(WrapperName:="LoadUserCompanies.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Properties"

#End Region

    End Class

End Namespace
