' Defines the wire messages for adding a payee name on a claim. RequestData carries a SaveAttempt,
' the payee sub type id, entry source, additional interest list id and payee id, a ClaimEntity, an
' EFT policy holder account and a collection of DigitalPayment items. It also carries the claim
' control, claimant, feature, transaction and version numbers. ResponseData returns a ClaimPayeeId
' and a Success flag. Most setters assign the field directly, but EFTAccountPolicyHolder and
' DigitalPayments go through SetFieldValue. Every member uses EmitDefaultValue:=False, so zero ids
' and Nothing objects are not sent.
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Payee
Imports Diamond.Common.Objects.EFT
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.AddPayeeName
    ''' <summary>
    ''' KnownType lets the serializer accept DigitalPayment objects inside the DigitalPayments
    ''' collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DigitalPayment))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Left out of the message when Nothing, so the receiver then gets no SaveAttempt.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
        Private m_SaveAttempt As SaveAttempt

        <DataMember(Name:="ClaimPayeeSubTypeId", EmitDefaultValue:=False)>
        Private m_ClaimPayeeSubTypeId As Integer

        ''' <summary>
        ''' An enum is omitted when it holds its zero-valued member and reads back as that member.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeEntrySource", EmitDefaultValue:=False)>
        Private m_ClaimPayeeEntrySource As ClaimPayeeEntrySource

        <DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)>
        Private m_AdditionalInterestListId As Integer

        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Private m_ClaimPayeeId As Integer

        ''' <summary>
        ''' The ClaimEntity is serialized under the element name Name, so the property name Entity
        ''' never appears in the message; changing Name changes the contract.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Private m_Entity As ClaimEntity

        ''' <summary>
        ''' Protected rather than Private, so code in derived classes can assign the field directly
        ''' without passing through the property setter.
        ''' </summary>
        <DataMember(Name:="EFTAccountPolicyHolder", EmitDefaultValue:=False)>
        Protected m_EFTAccountPolicyHolder As EftAccountPolicyHolder

        ''' <summary>
        ''' The New initializer only runs for objects built in code; DataContractSerializer skips
        ''' it, so a message without DigitalPayments leaves the field Nothing. Unlike the lazy
        ''' getters in the activity messages, this getter does not replace Nothing.
        ''' </summary>
        <DataMember(Name:="DigitalPayments", EmitDefaultValue:=False)>
        Protected m_DigitalPayments As New InsCollection(Of DigitalPayment)

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Integer

        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Private m_ClaimTransactionNum As Integer

        ''' <summary>
        ''' A version id of 0 is not sent and reads back as 0, the same as when it is missing.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        ''' <summary>
        ''' Stored and returned as is; the property does no validation or copying.
        ''' </summary>
        Public Property SaveAttempt As SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(ByVal value As SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        Public Property ClaimPayeeSubTypeId As Integer
            Get
                Return m_ClaimPayeeSubTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimPayeeSubTypeId = value
            End Set
        End Property

        Public Property ClaimPayeeEntrySource As ClaimPayeeEntrySource
            Get
                Return m_ClaimPayeeEntrySource
            End Get
            Set(ByVal value As ClaimPayeeEntrySource)
                m_ClaimPayeeEntrySource = value
            End Set
        End Property

        Public Property AdditionalInterestListId As Integer
            Get
                Return m_AdditionalInterestListId
            End Get
            Set(ByVal value As Integer)
                m_AdditionalInterestListId = value
            End Set
        End Property

        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimPayeeId = value
            End Set
        End Property

        Public Property Entity As ClaimEntity
            Get
                Return m_Entity
            End Get
            Set(ByVal value As ClaimEntity)
                m_Entity = value
            End Set
        End Property

        Public Property EFTAccountPolicyHolder As EftAccountPolicyHolder
            Get
                Return m_EFTAccountPolicyHolder
            End Get
            Set(ByVal value As Global.Diamond.Common.Objects.EFT.EftAccountPolicyHolder)
                ' Passes the field, the new value, the property name and True to SetFieldValue
                ' instead of a plain assignment, unlike the integer setters in this class.
                SetFieldValue(m_EFTAccountPolicyHolder, value, NameOf(EFTAccountPolicyHolder), True)
            End Set
        End Property

        Public Property DigitalPayments As InsCollection(Of DigitalPayment)
            Get
                Return m_DigitalPayments
            End Get
            Set(ByVal value As InsCollection(Of DigitalPayment))
                ' Goes through SetFieldValue in the same way as EFTAccountPolicyHolder, so
                ' assigning a new collection is not a plain field write.
                SetFieldValue(m_DigitalPayments, value, NameOf(DigitalPayments), True)
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionNum = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' An id of 0 is not written, so a response whose payee id was never set reads back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Private m_ClaimPayeeId As Integer

        ''' <summary>
        ''' False is never written; a missing Success and an explicit False both deserialize as
        ''' False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimPayeeId = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name is the element that encloses the RequestData in the message body, so client
    ''' and service must agree on it.
    ''' </summary>
    <MessageContract(WrapperName:="AddPayeeName.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddPayeeName.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
