' Defines the messages that start end-of-period processing from a configuration object, optionally
' as an ad hoc run. The response returns a log ID for the run and a success flag. All members omit
' default values, so an unset configuration, a False flag or a 0 ID does not appear in the
' message.
Option Explicit On
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EOPProcessService.BeginProcessing
	''' <summary>
	''' KnownType registers the Configuration type with the serializer for the request's
	''' configuration member.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Objects.EndOfPeriod.Configuration))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A Nothing configuration is not written and arrives as Nothing.
		''' </summary>
		<DataMember(Name:="Configuration", EmitDefaultValue:=False)>
		Private m_Configuration As Objects.EndOfPeriod.Configuration

		''' <summary>
		''' AdHoc False is omitted, and the receiver reads False.
		''' </summary>
		<DataMember(Name:="AdHoc", EmitDefaultValue:=False)>
		Private m_AdHoc As Boolean

		Public Property Configuration() As Objects.EndOfPeriod.Configuration
			Get
				Return m_Configuration
			End Get
			Set(ByVal value As Objects.EndOfPeriod.Configuration)
				m_Configuration = value
			End Set
		End Property

		Public Property AdHoc() As Boolean
			Get
				Return m_AdHoc
			End Get
			Set(ByVal value As Boolean)
				m_AdHoc = value
			End Set
		End Property
	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A log ID of 0 is not sent and is read back as 0, so an unset ID and a 0 ID cannot be
		''' told apart.
		''' </summary>
		<DataMember(Name:="EopLogId", EmitDefaultValue:=False)>
		Private m_EopLogId As Integer

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property EopLogId() As Integer
			Get
				Return m_EopLogId
			End Get
			Set(ByVal value As Integer)
				m_EopLogId = value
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
	<MessageContract(WrapperName:="BeginProcessing.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="BeginProcessing.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace
