' Defines the message pair for attaching a file. RequestData carries the attachment keys,
' description, file content (as a byte array and as a separate string member), file name, type and
' category ids, flags, origination type and diary info. ResponseData returns a success flag and
' the resulting attachment list item. Request and Response wrap these data classes through
' RequestBase and ResponseBase under the AttachFile wrapper names. The serialization hooks on
' RequestData keep blank Dscr and FileName out of the message, then put empty strings back so code
' on both sides reads String.Empty rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Attachments

Namespace AttachmentService.AttachFile

	#Region " Data "

	''' <summary>
	''' Every member uses EmitDefaultValue False, so Nothing, 0 and False are left out of the
	''' message, and the receiver simply keeps the type's default for them.
	''' </summary>
	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name := "Keys", EmitDefaultValue := False)> Private m_Keys As AttachKeys

		<DataMember(Name := "Dscr", EmitDefaultValue := False)> Private m_Dscr As String
		''' <summary>
		''' AttachData and AttachData64 are separate members, and each one is omitted when it is
		''' Nothing, so a sender can fill one and leave the other out of the message.
		''' </summary>
		<DataMember(Name := "AttachData", EmitDefaultValue := False)> Private m_AttachData() As Byte
        <DataMember(Name := "AttachData64", EmitDefaultValue := False)> Private m_AttachData64 As String
        <DataMember(Name := "FileName", EmitDefaultValue := False)> Private m_FileName As String
        <DataMember(Name := "AttachmentTypeId", EmitDefaultValue := False)> Private m_AttachmentTypeId As Integer
        <DataMember(Name := "AttachmentTypeCategoryId", EmitDefaultValue := False)> Private m_AttachmentTypeCategoryId As Integer
		<DataMember(Name := "IsEsign", EmitDefaultValue := False)> Private m_IsEsign As Boolean
		<DataMember(Name := "IsPrivate", EmitDefaultValue := False)> Private m_IsPrivate As Boolean
		<DataMember(Name := "OriginationTypeId", EmitDefaultValue := False)> Private m_OriginationTypeId As Integer
        <DataMember(Name := "DiaryInfo", EmitDefaultValue := False)> Private m_DiaryInfo As DiaryInfo

        ''' <summary>
        ''' A sender built with New always has OriginationTypeId -1, which is not the Integer
        ''' default, so it is written out even with EmitDefaultValue False.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            ' Data contract serializers build the receiving object without running this
            ' constructor. On that side OriginationTypeId is -1 only if -1 was sent, and DiaryInfo
            ' is Nothing if the sender's DiaryInfo was Nothing.
            Me.m_OriginationTypeId = -1
            Me.DiaryInfo = New DiaryInfo()
        End Sub

		Public Property Keys() As AttachKeys
			Get
                Return Me.m_Keys
			End Get
			Set(ByVal Value As AttachKeys)
                Me.m_Keys = Value
			End Set
		End Property
		Public Property Dscr() As String
			Get
                Return Me.m_Dscr
			End Get
			Set(ByVal Value As String)
                Me.m_Dscr = Value
			End Set
		End Property
        Public Property AttachData() As Byte()
            Get
                Return Me.m_AttachData
            End Get
            Set(ByVal Value() As Byte)
                Me.m_AttachData = Value
            End Set
        End Property
		Public Property AttachData64() As String
			Get
                Return Me.m_AttachData64
			End Get
			Set(ByVal Value As String)
                Me.m_AttachData64 = Value
			End Set
		End Property
		Public Property FileName() As String
			Get
                Return Me.m_FileName
			End Get
			Set(ByVal Value As String)
                Me.m_FileName = Value
			End Set
        End Property
        Public Property AttachmentTypeId() As Integer
            Get
                Return Me.m_AttachmentTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_AttachmentTypeId = value
            End Set
        End Property
        Public Property AttachmentTypeCategoryId() As Integer
            Get
                Return Me.m_AttachmentTypeCategoryId
            End Get
            Set(ByVal value As Integer)
                Me.m_AttachmentTypeCategoryId = value
            End Set
        End Property
		Public Property IsEsign() As Boolean
			Get
                Return Me.m_IsEsign
			End Get
			Set(ByVal Value As Boolean)
                Me.m_IsEsign = Value
			End Set
		End Property
		Public Property IsPrivate() As Boolean
			Get
                Return Me.m_IsPrivate
			End Get
			Set(ByVal Value As Boolean)
				Me.m_IsPrivate = Value
			End Set
		End Property
		Public Property OriginationTypeId() As Integer
			Get
                Return Me.m_OriginationTypeId
			End Get
			Set(ByVal Value As Integer)
                Me.m_OriginationTypeId = Value
			End Set
		End Property
        Public Property DiaryInfo() As DiaryInfo
            Get
                Return Me.m_DiaryInfo
            End Get
            Set(ByVal Value As DiaryInfo)
                Me.m_DiaryInfo = Value
            End Set
        End Property
		''' <summary>
		''' EmitDefaultValue False drops only Nothing, so an empty or whitespace string would still
		''' be written; turning it into Nothing leaves the element out entirely.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'make sure we do not serialize "", serialize as nothing instead
            If String.IsNullOrWhiteSpace(Me.m_Dscr) Then Me.m_Dscr = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FileName) Then Me.m_FileName = Nothing
			'=================================================================================================================
			'================= Anything added to this method, must be added regardless of the Command Handling mode==========
			'=================================================================================================================
		End Sub
		''' <summary>
		''' Runs on the sender after writing and restores only Nothing. A Dscr of "   " becomes
		''' Nothing before writing and "" here, so it loses its spaces, and a Dscr that started as
		''' Nothing also ends up "".
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'if we changed serialization above, must return the data back into its original state
            If Me.m_Dscr Is Nothing Then Me.m_Dscr = String.Empty
            If Me.m_FileName Is Nothing Then Me.m_FileName = String.Empty
			'=================================================================================================================
			'================= Anything added to this method, must be added regardless of the Command Handling mode==========
			'=================================================================================================================
		End Sub
		''' <summary>
		''' On the receiver, an omitted Dscr or FileName arrives as Nothing because no constructor
		''' ran. This sets both to String.Empty so callers need no Nothing check on them.
		''' </summary>
		<OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'if we serialized above, must return the data back into its original state
            If (Me.m_Dscr Is Nothing) Then Me.m_Dscr = String.Empty
            If (Me.m_FileName Is Nothing) Then Me.m_FileName = String.Empty
			'=================================================================================================================
			'================= Anything added to this method, must be added regardless of the Command Handling mode==========
			'=================================================================================================================
		End Sub
	End Class

	''' <summary>
	''' Success is omitted when False and Attachment when Nothing, so a failed call may carry
	''' neither element. Attachment has no lazy default and can be read as Nothing.
	''' </summary>
	<DataContract()> Public Class ResponseData
		Inherits ResponseDataBase
		<DataMember(Name := "Success", EmitDefaultValue := False)> Private m_Success As Boolean
        <DataMember(Name := "Attachment", EmitDefaultValue := False)> Private m_Attachment As AttachListItem

		Public Property Success() As Boolean
			Get
                Return Me.m_Success
			End Get
			Set(ByVal Value As Boolean)
                Me.m_Success = Value
			End Set
		End Property
        Public Property Attachment() As AttachListItem
            Get
                Return Me.m_Attachment
            End Get
            Set(ByVal Value As AttachListItem)
                Me.m_Attachment = Value
            End Set
        End Property
    End Class

#End Region

	''' <summary>
	''' The message contracts only name the wrappers; the payload type comes from the generic base.
	''' </summary>
	<MessageContract(WrapperName := "AttachFile.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName := "AttachFile.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
