' Message contract that asks for the appraisals of one loss notice and returns them as a
' collection of LnAppraisal objects together with a Success flag. The loss notice is identified by
' master id and image number. The appraisal list has no setter: callers add to the collection the
' getter returns, and the serializer reaches the private field directly through its DataMember
' attribute. The serialization callbacks are hooks the serializer invokes before writing, after
' writing and after reading; here they leave the fields unchanged.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.LoadLossNoticeAppraisals
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> Private m_ClaimLnMasterId As Integer
        ''' <summary>
        ''' A zero image number is omitted like any other zero integer, so the receiver sees zero
        ''' whether or not it was sent.
        ''' </summary>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> Private m_ClaimLnImageNum As Integer

        Public Property ClaimLnMasterId As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(Value As Integer)
                m_ClaimLnMasterId = Value
            End Set
        End Property

        Public Property ClaimLnImageNum As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(Value As Integer)
                m_ClaimLnImageNum = Value
            End Set
        End Property
    End Class

	<DataContract> <KnownType(GetType(Objects.Claims.LossNotice.LnAppraisal))> Public Class ResponseData
        Inherits ResponseDataBase
		<DataMember(Name:="LnAppraisals", EmitDefaultValue:=False)> Private m_LnAppraisals As InsCollection(Of Objects.Claims.LossNotice.LnAppraisal)
		''' <summary>
		''' False is the default and is left out of the message, so an unsuccessful result travels
		''' as an absent member and reads back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        Public ReadOnly Property LnAppraisals As InsCollection(Of Objects.Claims.LossNotice.LnAppraisal)
            Get
				' The collection is created on demand, so the getter never returns Nothing,
				' including after deserializing a message that held no appraisals.
				If m_LnAppraisals Is Nothing Then m_LnAppraisals = New InsCollection(Of Objects.Claims.LossNotice.LnAppraisal)
				Return m_LnAppraisals
            End Get
        End Property

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property


#Region " Data Serialization Methods "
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

    <MessageContract(WrapperName:="LoadLossNoticeAppraisals.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadLossNoticeAppraisals.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
