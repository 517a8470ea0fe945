' Looks up an agency code from an agency ID. The response normalizes its one string field around
' serialization. A blank code is dropped from the outgoing message and set back to String.Empty
' afterwards, and a code missing on arrival becomes String.Empty. After either serialization or
' deserialization, AgencyCode is therefore String.Empty rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.GetAgencyCodeByAgencyID
	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' Omitted from the message when 0.
		''' </summary>
		<DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
		Private m_AgencyID As Integer

		Public Property AgencyID() As Integer
			Get
				Return m_AgencyID
			End Get
			Set(ByVal value As Integer)
				m_AgencyID = value
			End Set
		End Property

	End Class

    ''' <summary>
    ''' response data that will be placed the <see cref="Response.Payload"/>
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
        Private m_AgencyCode As String

        Public Property AgencyCode() As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal value As String)
                m_AgencyCode = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing. A Nothing, empty or whitespace code becomes Nothing so that
        ''' EmitDefaultValue leaves the member out; for example, "  " is not sent at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then m_AgencyCode = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and replaces the Nothing set before writing with String.Empty. A code
        ''' of "  " is left as "" on the sending object, not restored.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
        End Sub

        ''' <summary>
        ''' A code absent from the message leaves the field Nothing, since no initializer runs on
        ''' deserialization; this maps it to String.Empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
        End Sub

    End Class

    <MessageContract(WrapperName:="GetAgencyCodeByAgencyID.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetAgencyCodeByAgencyID.Response")>
    Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
