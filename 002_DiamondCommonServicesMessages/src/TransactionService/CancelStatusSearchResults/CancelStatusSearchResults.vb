' Defines the WCF message shapes for the CancelStatusSearchResults call. A caller fills
' RequestData with the search fields and sends it inside Request, and the reply carries
' ResponseData inside Response. RequestData hooks into the DataContract serialization cycle so
' that a blank AgencyCode is left out of the message, while in memory it is always a string and
' never Nothing. ResponseData's collection getter creates an empty list when the field is Nothing,
' so readers do not need a null check.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.AppService
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Transactions
Imports Diamond.Common.Objects.Policy
Namespace TransactionService.CancelStatusSearchResults

    'For generating documentation
    <DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue:=False leaves a value of 0 out of the message, and the receiver reads 0
        ''' back because an absent member keeps its type default. So on the wire, 0 and "not set"
        ''' are the same, and this is true for every Integer member below.
        ''' </summary>
        <DataMemberAttribute(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(value As Integer)
                Me.m_AgencyId = value
            End Set
        End Property

        <DataMemberAttribute(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(value As Integer)
                Me.m_CompanyId = value
            End Set
        End Property

        <DataMemberAttribute(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(value As Integer)
                Me.m_StateId = value
            End Set
        End Property

        <DataMemberAttribute(Name:="LobId", EmitDefaultValue:=False)> Private m_LobId As Integer
        Public Property LobId() As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(value As Integer)
                Me.m_LobId = value
            End Set
        End Property

        ''' <summary>
        ''' A Date that was never set is Date.MinValue, which is that type's default, so it is
        ''' dropped from the message in the same way.
        ''' </summary>
        <DataMemberAttribute(Name:="StartDate", EmitDefaultValue:=False)> Private m_StartDate As Date
        Public Property StartDate() As Date
            Get
                Return Me.m_StartDate
            End Get
            Set(value As Date)
                Me.m_StartDate = value
            End Set
        End Property

        <DataMemberAttribute(Name:="EndDate", EmitDefaultValue:=False)> Private m_EndDate As Date
        Public Property EndDate() As Date
            Get
                Return Me.m_EndDate
            End Get
            Set(value As Date)
                Me.m_EndDate = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default, so only True is written out, and a missing member reads back as
        ''' False.
        ''' </summary>
        <DataMemberAttribute(Name:="IsCancelled", EmitDefaultValue:=False)> Private m_IsCancelled As Boolean
        Public Property IsCancelled() As Boolean
            Get
                Return Me.m_IsCancelled
            End Get
            Set(value As Boolean)
                Me.m_IsCancelled = value
            End Set
        End Property

        ''' <summary>
        ''' This initializer runs only when the object is built with New, because
        ''' DataContractSerializer does not run field initializers when it deserializes. That is why
        ''' OnDeserializedMethod puts String.Empty back.
        ''' </summary>
        <DataMemberAttribute(Name:="AgencyCode", EmitDefaultValue:=False)> Private m_AgencyCode As String = String.Empty
        Public Property AgencyCode() As String
            Get
                Return Me.m_AgencyCode
            End Get
            Set(value As String)
                Me.m_AgencyCode = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before writing. Empty or whitespace-only codes become Nothing so that
        ''' EmitDefaultValue:=False drops the member entirely.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then m_AgencyCode = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns Nothing back into String.Empty. As a result, a code of "
        ''' " reads back as "" once the object has been serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
        End Sub

        ''' <summary>
        ''' When the incoming message has no AgencyCode member, the field is still Nothing here, and
        ''' this sets it to String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
        End Sub
    End Class

    'For generating documentation
    <DataContractAttribute()> _
    <KnownType(GetType(Diamond.Common.Objects.Transactions.CancelStatus))> _
     Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' KnownType on the class lets the serializer resolve the CancelStatus items held in this
        ''' collection.
        ''' </summary>
        <DataMemberAttribute(Name:="CancelStatusCollection", EmitDefaultValue:=False)> Private m_CancelStatusCollection As InsCollection(Of CancelStatus)
        Public Property CancelStatusCollection() As InsCollection(Of CancelStatus)
            Get
                ' The collection is created on first read, whether it was never set, explicitly
                ' set to Nothing, or absent from the message. The getter therefore never returns
                ' Nothing.
                If m_CancelStatusCollection Is Nothing Then
                    m_CancelStatusCollection = New InsCollection(Of CancelStatus)()
                End If
                Return Me.m_CancelStatusCollection
            End Get
            Set(value As InsCollection(Of CancelStatus))
                Me.m_CancelStatusCollection = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' WrapperName sets the wrapper element name used for this message on the wire, so renaming the
    ''' class does not change the contract.
    ''' </summary>
    <MessageContract(WrapperName:="CancelStatusSearchResults.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="CancelStatusSearchResults.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
