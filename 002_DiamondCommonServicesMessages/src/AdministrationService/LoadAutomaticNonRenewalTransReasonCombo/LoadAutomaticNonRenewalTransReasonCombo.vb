' Defines the WCF messages for the automatic non-renewal transaction reason combo. The request
' sends one Administration.LoadAutomaticNonRenewalTransReasonCombo object as its payload, and the
' response returns a collection of that same type. Both travel under the member name
' "LoadAutomaticNonRenewalTransReasonCombo", which is declared as a known type on the response.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAutomaticNonRenewalTransReasonCombo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The field is named m_AgencyLobs, but the wire name comes from the DataMember Name. The
        ''' New initializer means a locally built request always emits this object unless a caller
        ''' assigns Nothing.
        ''' </summary>
        <DataMember(Name:="LoadAutomaticNonRenewalTransReasonCombo", EmitDefaultValue:=False)>
        Private m_AgencyLobs As New Administration.LoadAutomaticNonRenewalTransReasonCombo
        Public Property LoadAutomaticNonRenewalTransReasonCombo() As Administration.LoadAutomaticNonRenewalTransReasonCombo
            Get
                Return m_AgencyLobs
            End Get

            Set(ByVal value As Administration.LoadAutomaticNonRenewalTransReasonCombo)
                m_AgencyLobs = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(Administration.LoadAutomaticNonRenewalTransReasonCombo))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' This field has no initializer, so a freshly constructed ResponseData returns Nothing
        ''' until a collection is assigned. That Nothing is then omitted from the message, and the
        ''' receiver reads Nothing as well.
        ''' </summary>
        <DataMember(Name:="LoadAutomaticNonRenewalTransReasonCombo", EmitDefaultValue:=False)>
        Private m_AgencyLobs As InsCollection(Of Administration.LoadAutomaticNonRenewalTransReasonCombo)
        Public Property LoadAutomaticNonRenewalTransReasonCombo() As InsCollection(Of Administration.LoadAutomaticNonRenewalTransReasonCombo)
            Get
                Return m_AgencyLobs
            End Get

            Set(ByVal value As InsCollection(Of Administration.LoadAutomaticNonRenewalTransReasonCombo))
                m_AgencyLobs = value
            End Set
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

    <MessageContract(WrapperName:="LoadAutomaticNonRenewalTransReasonCombo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAutomaticNonRenewalTransReasonCombo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
