' Carries a request to load the setup that controls which transaction reasons each user category
' may view, and returns three reason collections. The caller puts a user category id in
' RequestData and sends it inside Request. The reply comes back as Response, whose ResponseData
' holds the reason and category pairs, the reasons the interface needs, and the reasons no longer
' available. The response collections are created on first read, so consumers get an empty
' collection rather than Nothing even when the service sent none.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadTransactionReasonViewableByUserCategorySetup
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The -1 initializer applies only to objects built in code, because the data contract
        ''' serializer does not run field initializers. A message that lacks UserCategoryId
        ''' therefore yields 0, which the property documentation treats as load all setups.
        ''' EmitDefaultValue True means a 0 is always written out instead of being dropped.
        ''' </summary>
        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=True)> Private m_UserCategoryId As Integer = -1

        ''' <summary>
        ''' </summary>
        ''' <value>A specific user category or load all setups if this is set to zero.</value>
        ''' <returns>User category id</returns>
        ''' <remarks></remarks>
        Public Property UserCategoryId() As Integer
            Get
                Return m_UserCategoryId
            End Get
            Set(value As Integer)
                m_UserCategoryId = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Transactions.EndorsementChange))> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' EmitDefaultValue False drops a collection from the message only while its field is still
        ''' Nothing. Once a getter below has been read, an empty collection exists and is
        ''' serialized.
        ''' </summary>
        <DataMember(Name:="ViewableReasons", EmitDefaultValue:=False)> Private m_ViewableReasons As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Transactions.TransactionReasonViewableByUserCategory)

        <DataMember(Name:="Reasons", EmitDefaultValue:=False)> Private m_Reasons As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Transactions.TransReason)

        <DataMember(Name:="InvalidReasons", EmitDefaultValue:=False)> Private m_InvalidReasons As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Transactions.TransReason)

        ''' <summary>
        ''' </summary>
        ''' <value>A collection of custom reasons viewable by user categories</value>
        ''' <returns>Defined in value</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property ViewableReasons() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Transactions.TransactionReasonViewableByUserCategory)
            Get
                ' Lazy creation also covers deserialization: a collection left out of the message
                ' keeps the field Nothing, and this read turns it into an empty collection.
                If m_ViewableReasons Is Nothing Then m_ViewableReasons = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Transactions.TransactionReasonViewableByUserCategory)
                Return m_ViewableReasons
            End Get
        End Property

        ''' <summary>
        ''' </summary>
        ''' <value>Collection of transaction reason instances needed by the user interface</value>
        ''' <returns>Defined in value</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Reasons() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Transactions.TransReason)
            Get
                If m_Reasons Is Nothing Then m_Reasons = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Transactions.TransReason)
                Return m_Reasons
            End Get
        End Property

        ''' <summary>
        ''' </summary>
        ''' <value>Collection of transaction reason instances no longer available</value>
        ''' <returns>Defined in value</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property InvalidReasons() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Transactions.TransReason)
            Get
                If m_InvalidReasons Is Nothing Then m_InvalidReasons = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Transactions.TransReason)
                Return m_InvalidReasons
            End Get
        End Property

        ''' <summary>
        ''' The serializer calls these three hooks before writing, after writing and after reading
        ''' this object; their bodies are empty, so the serialized data is not changed.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' WrapperName sets the wrapper element name in the message body, so client and service must
    ''' agree on it for this operation.
    ''' </summary>
    <MessageContract(WrapperName:="LoadTransactionReasonViewableByUserCategorySetup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadTransactionReasonViewableByUserCategorySetup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
