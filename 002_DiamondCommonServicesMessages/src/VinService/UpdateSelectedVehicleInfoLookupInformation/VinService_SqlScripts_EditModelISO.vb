' Declares message contracts for four VinService calls in separate namespaces.
' UpdateSelectedVehicleInfoLookupInformation has only its Request and Response wrappers, generic
' over RequestData and ResponseData. VehicleInfoLookupResultsLoad sends a lookup identifier, a
' lookup type id and a VIN, and returns one VehicleInfoLookupResults object. DeleteModelSqlScript
' sends a script id, and EditISOModel sends a ModelISOLookup; both return an OperationSuccessful
' flag. Every data member here uses EmitDefaultValue False, so zero, False and Nothing values are
' left out of the messages.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects


Namespace VinService.UpdateSelectedVehicleInfoLookupInformation

    ''' <summary>
    ''' The wrapper name becomes the wrapper element of the message body, so client and service must
    ''' use the same name.
    ''' </summary>
    <MessageContract(WrapperName:="UpdateSelectedVehicleInfoLookupInformation.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="UpdateSelectedVehicleInfoLookupInformation.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace VinService.VehicleInfoLookupResultsLoad
    ''' <summary>
    ''' This request payload has no serialization callbacks, so a missing VIN element leaves VIN as
    ''' Nothing rather than an empty string.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A value of 0 is not written and reads back as 0, so the receiver cannot tell an unset
        ''' identifier from 0.
        ''' </summary>
        <DataMember(Name:="VehicleInfoLookupIdentifier", EmitDefaultValue:=False)>
        Private m_VehicleInfoLookupIdentifier As Integer

        Public Property VehicleInfoLookupIdentifier() As Integer
            Get
                Return m_VehicleInfoLookupIdentifier
            End Get
            Set(ByVal value As Integer)
                m_VehicleInfoLookupIdentifier = value
            End Set
        End Property

        ''' <summary>
        ''' Typed as Integer, not the VehicleInfoLookupType enum used in the LoadMakes request; 0 is
        ''' left out of the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="VehicleInfoLookupTypeId", EmitDefaultValue:=False)>
        Private m_VehicleInfoLookupTypeId As Integer

        Public Property VehicleInfoLookupTypeId() As Integer
            Get
                Return m_VehicleInfoLookupTypeId
            End Get
            Set(ByVal value As Integer)
                m_VehicleInfoLookupTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Protected so derived payloads can reach the field directly; nothing here trims or blanks
        ''' a whitespace VIN, so it is sent as it is.
        ''' </summary>
        <DataMember(Name:="VIN", EmitDefaultValue:=False)>
        Protected m_VIN As String

        Public Property VIN() As String
            Get
                Return m_VIN
            End Get
            Set(ByVal value As String)
                m_VIN = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' Response payload carrying one VehicleInfoLookupResults object, registered as a known type;
    ''' its callbacks are empty hooks.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.VehicleInfoLookup.VehicleInfoLookupResults))>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="VehicleInfoLookupResults", EmitDefaultValue:=False)>
        Private m_VehicleInfoLookupResults As Global.Diamond.Common.Objects.VehicleInfoLookup.VehicleInfoLookupResults

        ''' <summary>
        ''' Plain getter, so it returns Nothing when no result was set or sent.
        ''' </summary>
        Public Property VehicleInfoLookupResults() As Global.Diamond.Common.Objects.VehicleInfoLookup.VehicleInfoLookupResults
            Get
                Return m_VehicleInfoLookupResults
            End Get
            Set(ByVal value As Global.Diamond.Common.Objects.VehicleInfoLookup.VehicleInfoLookupResults)
                m_VehicleInfoLookupResults = value
            End Set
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

    <MessageContract(WrapperName:="VehicleInfoLookupResultsLoad.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="VehicleInfoLookupResultsLoad.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace VinService.DeleteModelSqlScript
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Id of the script to delete; 0 is not written, so the receiver sees 0 when it is unset.
        ''' </summary>
        <DataMember(Name:="ModelScriptID", EmitDefaultValue:=False)>
        Private m_ModelScriptID As Integer

        Public Property ModelScriptID() As Integer
            Get
                Return m_ModelScriptID
            End Get
            Set(ByVal value As Integer)
                m_ModelScriptID = value
            End Set
        End Property

    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' As with the other OperationSuccessful flags, False is omitted and reads back as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="DeleteModelSqlScript.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="DeleteModelSqlScript.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace VinService.EditISOModel
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The model to edit; the element is left out of the message when this is Nothing.
        ''' </summary>
        <DataMember(Name:="ModelIso", EmitDefaultValue:=False)>
        Private m_ModelIso As Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup

        Public Property ModelIso() As Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup
            Get
                Return m_ModelIso
            End Get
            Set(ByVal value As Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup)
                m_ModelIso = value
            End Set
        End Property

    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Wrapper names in this file are the operation name followed by .Request or .Response.
    ''' </summary>
    <MessageContract(WrapperName:="EditISOModel.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="EditISOModel.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
