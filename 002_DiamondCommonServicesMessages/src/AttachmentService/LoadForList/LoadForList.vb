' Message pair for loading a list of attachments. The request carries the attachment keys, a user
' id and four option flags, and the response returns a collection of AttachListItem entries.
' Request and Response wrap the data classes through RequestBase and ResponseBase under the
' LoadForList wrapper names. The request's option members are always written to the message, while
' the response collection is created on first read, so callers get an empty list rather than
' Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Attachments

Namespace AttachmentService.LoadForList

	#Region " Data "

	<DataContract()> Public Class RequestData
		Inherits RequestDataBase
        ''' <summary>
        ''' Keys is the only request member that is omitted when Nothing.
        ''' </summary>
        <DataMember(Name:="Keys", EmitDefaultValue:=False)> Private m_Keys As AttachKeys

        ''' <summary>
        ''' These members use EmitDefaultValue True, so their values are written even when they
        ''' equal the type default; for example, a False FilterOnPrivate still appears in the
        ''' message. That matters because the field initializers (UserId -1, DownloadThumbnails
        ''' True) do not run when the receiver builds the object, so a missing element would read as
        ''' 0 or False instead.
        ''' </summary>
        <DataMember(Name:="UserId", EmitDefaultValue:=True)> Dim m_UserId As Integer = -1
        <DataMember(Name:="FilterOnPrivate", EmitDefaultValue:=True)> Dim m_FilterOnPrivate As Boolean
        <DataMember(Name:="ReturnESignOnly", EmitDefaultValue:=True)> Dim m_ReturnEsignOnly As Boolean
        <DataMember(Name:="DownloadThumbnails", EmitDefaultValue:=True)> Dim m_DownloadThumbnails As Boolean = True
        <DataMember(Name:="ExcludeClaimAttachments", EmitDefaultValue:=True)> Dim m_ExcludeClaimAttachments As Boolean = False
        Public Property Keys() As AttachKeys
            Get
                Return Me.m_Keys
            End Get
            Set(ByVal Value As AttachKeys)
                Me.m_Keys = Value
            End Set
        End Property
        Public Property UserId() As Integer
			Get
                Return Me.m_UserId
			End Get
			Set(ByVal Value As Integer)
                Me.m_UserId = Value
			End Set
		End Property
		Public Property FilterOnPrivate() As Boolean
			Get
                Return Me.m_FilterOnPrivate
			End Get
			Set(ByVal Value As Boolean)
                Me.m_FilterOnPrivate = Value
			End Set
        End Property
        Public Property ReturnESignOnly() As Boolean
            Get
                Return Me.m_ReturnEsignOnly
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ReturnEsignOnly = Value
            End Set
        End Property
        Public Property DownloadThumbnails() As Boolean
            Get
                Return Me.m_DownloadThumbnails
            End Get
            Set(ByVal Value As Boolean)
                Me.m_DownloadThumbnails = Value
            End Set
        End Property
        Public Property ExcludeClaimAttachments() As Boolean
            Get
                Return Me.m_ExcludeClaimAttachments
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ExcludeClaimAttachments = Value
            End Set
        End Property
    End Class

	<DataContract(), KnownType(GetType(AttachListItem))> Public Class ResponseData
		Inherits ResponseDataBase
        <DataMember(Name:="AttachItems", EmitDefaultValue:=False)> Dim m_AttachItems As InsCollection(Of AttachListItem)

		''' <summary>
		''' The getter swaps a Nothing field for a new empty collection, so it never returns
		''' Nothing, even right after the setter was given Nothing. The field is serialized
		''' directly, so a collection never read or set stays Nothing and is omitted, while one
		''' created here goes out as an empty collection.
		''' </summary>
		Public Property AttachItems() As InsCollection(Of AttachListItem)
			Get
                If (Me.m_AttachItems Is Nothing) Then Me.m_AttachItems = New InsCollection(Of AttachListItem)
                Return Me.m_AttachItems
			End Get
			Set(ByVal Value As InsCollection(Of AttachListItem))
                Me.m_AttachItems = Value
			End Set
		End Property

		<OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'=================================================================================================================
			'================= Anything added to this method, must be added regardless of the Command Handling mode==========
			'=================================================================================================================
		End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'if we changed serialization above, must return the data back into its original state
            '=================================================================================================================
            '================= Anything added to this method, must be added regardless of the Command Handling mode==========
            '=================================================================================================================
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'if we serialized above, must return the data back into its original state
            '=================================================================================================================
            '================= Anything added to this method, must be added regardless of the Command Handling mode==========
            '=================================================================================================================
        End Sub
	End Class

	#End Region

	<MessageContract(WrapperName := "LoadForList.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName := "LoadForList.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
