' Holds one Experian transmission row: its id, third-party type and status ids, user id, report
' date, the request string sent, the XML response and any error message, each tied to a column
' through a DataField attribute and given a DataContract name. Every property setter passes its
' field and name to the inherited SetFieldValue, and the IdValue getter creates an empty IdValue
' on first read. Three serialization callbacks run in order around a write: blank strings and an
' empty report date are cleared before writing so EmitDefaultValue:=False drops them, and are
' restored afterward; the same restore runs after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Xml.Serialization

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The DataTable attribute gives experiantransmission_id both as the single id column and as
    ''' the only entry of its column array.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "ExperianTransmission")> _
    <DataTable("Connection_Company",
                "ExperianTransmission",
                "experiantransmission_id",
                New String() {"experiantransmission_id"})> _
    Public Class ExperianTransmission
        Inherits InsPolicyObject

#Region " Class Data Members "

        <DataField("experiantransmission_id")>
        <DataMember(name:="ExperianTransmissionId", EmitDefaultValue:=False)>
        Protected m_ExperianTransmissionId As IdValue

        <DataField("thirdpartytype_id")>
        <DataMember(name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Integer

        <DataField("thirdpartystatus_id")>
        <DataMember(name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
        Private m_ThirdPartyStatusId As Integer

        <DataField("users_id")>
        <DataMember(name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        <DataField("report_date")>
        <DataMember(name:="ReportDate", EmitDefaultValue:=False)>
        Protected m_ReportDate As InsDateTime

        ''' <summary>
        ''' RequestString and ResponseXML have no initializer and start as Nothing, unlike
        ''' ErrorMessage, which starts empty; they stay Nothing until assigned or until a
        ''' serialization callback replaces them.
        ''' </summary>
        <DataField("request_string")>
        <DataMember(name:="RequestString", EmitDefaultValue:=False)>
        Protected m_RequestString As String

        <DataField("response_xml")>
        <DataMember(name:="ResponseXML", EmitDefaultValue:=False)>
        Protected m_ResponseXML As String

        <DataField("error_message")>
        <DataMember(name:="ErrorMessage", EmitDefaultValue:=False)>
        Protected m_ErrorMessage As String = String.Empty

#End Region

#Region "Properties"

        Public Property ExperianTransmissionId() As IdValue
            Get
                ' Reading ExperianTransmissionId on a new or freshly read object creates and keeps
                ' an empty IdValue, so callers never get Nothing from this getter.
                If m_ExperianTransmissionId Is Nothing Then m_ExperianTransmissionId = New IdValue()
                Return m_ExperianTransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_ExperianTransmissionId, value, "ExperianTransmissionId", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ReportDate As InsDateTime
            Get
                Return m_ReportDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReportDate, value, "ReportDate", True)
            End Set
        End Property

        Public Property RequestString As String
            Get
                Return m_RequestString
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RequestString, value, "RequestString", True)
            End Set
        End Property

        Public Property ResponseXML As String
            Get
                Return m_ResponseXML
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ResponseXML, value, "ResponseXML", True)
            End Set
        End Property

        Public Property ErrorMessage As String
            Get
                Return m_ErrorMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ErrorMessage, value, "ErrorMessage", True)
            End Set
        End Property

#End Region

#Region "Events"
#Region "Serialize Events"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Set empty strings to nothing to save space.
            If String.IsNullOrWhiteSpace(m_RequestString) Then
                m_RequestString = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ResponseXML) Then
                m_ResponseXML = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ErrorMessage) Then
                m_ErrorMessage = Nothing
            End If
            ' The report date is cleared through its own IsEmpty and SetToNothing calls, so the
            ' field itself is not reassigned.
            If m_ReportDate.IsEmpty() Then
                m_ReportDate.SetToNothing()
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Set nothing to empty strings for standard use.
            If (m_RequestString Is Nothing) Then
                m_RequestString = String.Empty
            End If
            If (m_ResponseXML Is Nothing) Then
                m_ResponseXML = String.Empty
            End If
            If (m_ErrorMessage Is Nothing) Then
                m_ErrorMessage = String.Empty
            End If
            ' Only a date left cleared by the serializing step, or already cleared, is set back to
            ' empty; a real date is left as it is.
            If (m_ReportDate.IsNothing()) Then
                m_ReportDate.SetToEmpty()
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Set nothing to empty strings for standard use.
            If (m_RequestString Is Nothing) Then
                m_RequestString = String.Empty
            End If
            If (m_ResponseXML Is Nothing) Then
                m_ResponseXML = String.Empty
            End If
            If (m_ErrorMessage Is Nothing) Then
                m_ErrorMessage = String.Empty
            End If
            If (m_ReportDate.IsNothing()) Then
                m_ReportDate.SetToEmpty()
            End If
        End Sub
#End Region
#End Region

    End Class
End Namespace
