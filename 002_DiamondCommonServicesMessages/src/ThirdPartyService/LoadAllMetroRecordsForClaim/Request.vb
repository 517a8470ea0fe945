' Defines the WCF messages for loading the Metro records tied to one claim. The request carries a
' claim id and a requesting user id, and the response returns three collections of Metro objects.
' Request and Response only name the message wrappers and take their bodies from the generic base
' classes. The response collections are created on first read through their properties, so callers
' can add to them without a null check, while the serializer works on the fields themselves.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.LoadAllMetroRecordsForClaim

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' An Integer with EmitDefaultValue:=False: zero is not written, and a missing element
		''' deserializes to zero, so the receiver cannot tell zero from absent. RequesterUserId
		''' behaves the same way.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Integer

		<DataMember(Name:="RequesterUserId", EmitDefaultValue:=False)>
		Private m_RequesterUserId As Integer

		Public Property ClaimControlId As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		Public Property RequesterUserId As Integer
			Get
				Return m_RequesterUserId
			End Get
			Set(value As Integer)
				m_RequesterUserId = value
			End Set
		End Property
	End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer reads the field, not the property. A collection never touched through its
        ''' property stays Nothing and is left out of the message; on the receiving side, the
        ''' property still returns a new empty collection in that case.
        ''' </summary>
        <DataMember(Name:="MetroTransmissions", EmitDefaultValue:=False)>
        Private m_MetroTransmissions As InsCollection(Of Objects.ThirdParty.Metro.MetroTransmission)

        <DataMember(Name:="MetroTransmissionReports", EmitDefaultValue:=False)>
        Private m_MetroTransmissionReports As InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReport)

        <DataMember(Name:="MetroTransmissionReportAttachments", EmitDefaultValue:=False)>
        Private m_MetroTransmissionReportAttachments As InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReportAttachmentLink)

        Public Property MetroTransmissions() As InsCollection(Of Objects.ThirdParty.Metro.MetroTransmission)
            Get
                ' The first Get stores a new empty collection, so later Gets return the same
                ' instance, and items added through it are kept and sent.
                If m_MetroTransmissions Is Nothing Then
                    m_MetroTransmissions = New InsCollection(Of Objects.ThirdParty.Metro.MetroTransmission)()
                End If
                Return m_MetroTransmissions
            End Get
            Set(value As InsCollection(Of Objects.ThirdParty.Metro.MetroTransmission))
                m_MetroTransmissions = value
            End Set
        End Property

        Public Property MetroTransmissionReports() As InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReport)
            Get
                If m_MetroTransmissionReports Is Nothing Then
                    m_MetroTransmissionReports = New InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReport)()
                End If
                Return m_MetroTransmissionReports
            End Get
            Set(value As InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReport))
                m_MetroTransmissionReports = value
            End Set
        End Property

        Public Property MetroTransmissionReportAttachments() As InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReportAttachmentLink)
            Get
                If m_MetroTransmissionReportAttachments Is Nothing Then
                    m_MetroTransmissionReportAttachments = New InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReportAttachmentLink)()
                End If
                Return m_MetroTransmissionReportAttachments
            End Get
            Set(value As InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReportAttachmentLink))
                m_MetroTransmissionReportAttachments = value
            End Set
        End Property

#Region "Serialization Events"

        ''' <summary>
        ''' These three callbacks have empty bodies and change nothing before or after
        ''' serialization.
        ''' </summary>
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

	<MessageContract(WrapperName:="LoadAllMetroRecordsForClaim.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadAllMetroRecordsForClaim.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
