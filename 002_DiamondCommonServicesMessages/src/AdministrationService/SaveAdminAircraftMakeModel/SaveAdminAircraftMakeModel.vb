Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.SaveAdminAircraftMakeModel

    ''' <summary>
    ''' This class inherits from the RequestDataBase and represents the data
    ''' to be processed during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The element name is fixed here, so renaming the field or property leaves the wire format
        ''' unchanged. A Nothing value is left out of the message rather than sent as nil.
        ''' </summary>
        <DataMember(Name:="SaveAdminAircraftMakeModel", EmitDefaultValue:=False)>
        Private m_SaveAdminAircraftMakeModel As AircraftMakeModel

#Region "Properties"
        Public Property SaveAdminAircraftMakeModel() As AircraftMakeModel
            Get
                Return m_SaveAdminAircraftMakeModel
            End Get
            Set(ByVal value As AircraftMakeModel)
                m_SaveAdminAircraftMakeModel = value
            End Set
        End Property

#End Region

#Region "Methods"

#End Region

#Region "Constructor"

        ''' <summary>
        ''' Gives callers an empty object to fill. The serializer does not run this constructor when
        ''' reading a message, so the property is Nothing on a received request that lacks the
        ''' element.
        ''' </summary>
        Public Sub New()

            ' initialize the variables
            m_SaveAdminAircraftMakeModel = New AircraftMakeModel

        End Sub
#End Region

    End Class

    ''' <summary>
    ''' This class inherits from the ResponseDataBase and represents the data
    ''' to be returned during a given message requested in the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue False a result of False is never written. The receiver still reads
        ''' False, because that is the field's default.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

#Region "Properties"
        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
#End Region

#Region "Methods"

#End Region

#Region "Constructor"

        Public Sub New()

        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Represents the request message and its data to be processed
    ''' for the AdministrationService.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="SaveAdminAircraftMakeModel.Request")>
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
    <MessageContract(WrapperName:="SaveAdminAircraftMakeModel.Response")>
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
