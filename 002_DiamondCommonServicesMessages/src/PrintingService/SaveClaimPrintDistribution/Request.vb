' Carries a claim print distribution back to be saved, together with the claim control id, the
' claimant number and a TriggerForms flag. Request wraps the data as
' SaveClaimPrintDistribution.Request. The distribution object has the same type that
' LoadClaimPrintDistribution returns. Members are omitted at their defaults, except ClaimantNum,
' which is always written.
Imports Diamond.Common.Objects.Printing
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.SaveClaimPrintDistribution

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The prnt dstr object That should first be loaded via LoadPrintDistribution() And NOT modified unless you intend to.
        ''' 
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ClaimPrintDistribution", EmitDefaultValue:=False)> _
        Protected m_ClaimPrintDistribution As ClaimPrintDistribution
        ''' <summary>
        ''' Unlike every other setter here, this one does not assign directly. It passes the field,
        ''' the new value, the member name and False to the inherited SetFieldValue. Whatever that
        ''' helper does on a change therefore applies to this member alone, so keep the call if the
        ''' setter is changed.
        ''' </summary>
        Public Property ClaimPrintDistribution() As ClaimPrintDistribution
            Get
                Return m_ClaimPrintDistribution
            End Get
            Set(ByVal value As ClaimPrintDistribution)
                SetFieldValue(m_ClaimPrintDistribution, value, "ClaimPrintDistribution", False)
            End Set
        End Property
        ''' <summary>
        ''' When TriggerForms is False it is omitted, and the receiver reads it as False.
        ''' </summary>
        <DataMember(Name:="TriggerForms", EmitDefaultValue:=False)> _
        Protected m_TriggerForms As Boolean
        Public Property TriggerForms() As Boolean
            Get
                Return m_TriggerForms
            End Get
            Set(ByVal value As Boolean)
                m_TriggerForms = value
            End Set
        End Property
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property
        ''' <summary>
        ''' This member has no EmitDefaultValue False, so a ClaimantNum of 0 is written explicitly.
        ''' For example, ClaimantNum 0 still produces a ClaimantNum member, while ClaimControlId 0
        ''' produces none.
        ''' </summary>
        <DataMember(Name:="ClaimantNum")> _
        Protected m_ClaimantNum As Integer
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="SaveClaimPrintDistribution.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
