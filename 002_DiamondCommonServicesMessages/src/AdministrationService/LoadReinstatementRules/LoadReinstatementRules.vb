' Defines the load call for reinstatement rules: the request carries a CompanyStateLobId and the
' response returns a collection of ReinstatementRules objects. The response getter creates an
' empty collection when none was set or received, so a result with no rules reads as an empty list
' rather than Nothing. Only the response lists the rule type as known, since the request carries
' nothing but the id.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.LoadReinstatementRules

#Region " Request Data "


    ''' <summary>
    ''' Defines the data required for a LoadReinstatementRules object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase
        ''' <summary>
        ''' An id of 0 is omitted from the message and read back as 0, so the server cannot tell 0
        ''' apart from an id that was never set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyStateLobId")>
        Private m_CompanyStateLobId As Int32

        Public Property CompanyStateLobId() As Int32
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(ByVal value As Int32)
                Me.m_CompanyStateLobId = value
            End Set
        End Property

    End Class

#End Region


#Region " Response Data "
    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Configuration.ReinstatementRules))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="ReinstatementRules")>
        Private m_ReinstatementRules As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Configuration.ReinstatementRules)

        Public Property ReinstatementRules() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Configuration.ReinstatementRules)

            Get
                ' For example, when the server leaves the field Nothing, nothing is written; the
                ' client then reads Nothing into the field, and this getter turns it into an empty
                ' collection with a Count of 0.
                If m_ReinstatementRules Is Nothing Then
                    m_ReinstatementRules = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Configuration.ReinstatementRules)
                End If
                Return Me.m_ReinstatementRules
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Configuration.ReinstatementRules))
                Me.m_ReinstatementRules = value
            End Set
        End Property

        ''' <summary>
        ''' Empty hooks the serializer calls before writing, after writing and after reading.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

#End Region


#Region " Messages "

    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="LoadReinstatementRules.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadReinstatementRules.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region


End Namespace
