' Defines the request and response messages of the CopyAndUpdateAIForABT operation. The request
' names a policy and image number and carries a DiamondValidation object, and the response hands
' back a Success flag with its own DiamondValidation, so validation data can travel in both
' directions. Each data class is bound to RequestBase or ResponseBase by a message contract whose
' wrapper name labels the body element.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AdditionalInterestService.CopyAndUpdateAIForABT

#Region "Property Interfaces"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Member Variables "
        ''' <summary>
        ''' PolicyId and PolicyImageNum together pick the policy image; either one is dropped from
        ''' the message when it is 0 and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
        ''' <summary>
        ''' A Nothing validation object is not written, and on the receiving side the field then
        ''' stays Nothing, so readers of DiamondValidation must allow for Nothing.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> Private m_DiamondValidation As DiamondValidation
#End Region

#Region " Public Properties "

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property
        Public Property DiamondValidation() As DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(value As DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property
#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Member Variables "
        ''' <summary>
        ''' A False Success is omitted from the message and arrives as False, the same value a
        ''' missing member gives.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> Private m_DiamondValidation As DiamondValidation
#End Region

#Region " Public Properties "
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
        Public Property DiamondValidation() As DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(value As DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="CopyAndUpdateAIForABT.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CopyAndUpdateAIForABT.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
