' Stores one named data element and its value for a request transmission, keyed by a transmission
' id and a request number, plus the date the row was added. Each field carries a data-contract
' member name and a column name from its DataField attribute, and setters route through the
' inherited SetFieldValue. Serialization is bracketed by hooks. Blank name and value strings
' become Nothing just before writing so they are omitted. They are turned back into empty strings
' after writing and after reading.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Eagle eye request object with additional header information
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataLoader("Connection_Company", "EagleEyeTransmissionRequest"), _
     DataTable("Connection_Company", "EagleEyeTransmissionRequest", "", "eagleeyetransmission_id", "eagleeyetransmissionrequest_num")> _
     Public Class EagleEyeTransmissionRequest

        Inherits InsObject

#Region " Class Data "

        <DataMember(Name:="EagleEyeTransmissionId", EmitDefaultValue:=False), _
         DataField("eagleeyetransmission_id")> _
        Protected m_EagleEyeTransmissionId As IdValue

        <DataMember(Name:="EagleEyeTransmissionRequestNum", EmitDefaultValue:=False), _
         DataField("eagleeyetransmissionrequest_num")> _
        Protected m_EagleEyeTransmissionRequestNum As Int32

        <DataMember(Name:="DataElementName", EmitDefaultValue:=False), _
         DataField("data_element_name")> _
        Protected m_DataElementName As String = String.Empty

        <DataMember(Name:="DataElementValue", EmitDefaultValue:=False), _
         DataField("data_element_value")> _
        Protected m_DataElementValue As String = String.Empty

        ''' <summary>
        ''' The initial date is not Date's default value, so EmitDefaultValue:=False still writes it
        ''' unless it is changed to that default; if the member is absent on reading, the field
        ''' stays at the default because initializers are skipped and no hook resets it.
        ''' </summary>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False), _
         DataField("pcadded_date")> _
        Protected m_PCAddedDate As Date = #1/1/1800#

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Value of EagleEyeTransmissionId
        ''' </summary>
        Public Property EagleEyeTransmissionId() As IdValue
            Get
                ' Creates an empty IdValue on first read, so this getter does not hand back
                ' Nothing even on a new or deserialized instance.
                If m_EagleEyeTransmissionId Is Nothing Then m_EagleEyeTransmissionId = New IdValue
                Return m_EagleEyeTransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_EagleEyeTransmissionId, value, "EagleEyeTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of EagleEyeTransmissionRequestNum
        ''' </summary>
        Public Property EagleEyeTransmissionRequestNum() As Int32
            Get
                Return m_EagleEyeTransmissionRequestNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_EagleEyeTransmissionRequestNum, value, "EagleEyeTransmissionRequestNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of DataElementName
        ''' </summary>
        Public Property DataElementName() As String
            Get
                Return m_DataElementName
            End Get
            Set(value As String)
                SetFieldValue(m_DataElementName, value, "DataElementName", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of DataElementValue
        ''' </summary>
        Public Property DataElementValue() As String
            Get
                Return m_DataElementValue
            End Get
            Set(value As String)
                SetFieldValue(m_DataElementValue, value, "DataElementValue", True)
            End Set
        End Property

        ''' <summary>
        ''' Value of PCAddedDate
        ''' </summary>
        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(value As Date)
                SetFieldValue(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

#End Region

#Region "Serialization Routines"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' The two strings are cleared independently; a blank name with a non-blank value
            ' writes only the value member.
            If String.IsNullOrWhiteSpace(m_DataElementName) Then m_DataElementName = Nothing
            If String.IsNullOrWhiteSpace(m_DataElementValue) Then m_DataElementValue = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the empty strings right after writing, so the properties go back to
            ' returning String.Empty instead of the Nothing set for the write.
            If m_DataElementName Is Nothing Then m_DataElementName = String.Empty
            If m_DataElementValue Is Nothing Then m_DataElementValue = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Reading skips field initializers, so a member missing from the input would otherwise
            ' leave Nothing where a new instance holds String.Empty.
            If m_DataElementName Is Nothing Then m_DataElementName = String.Empty
            If m_DataElementValue Is Nothing Then m_DataElementValue = String.Empty
        End Sub

#End Region

    End Class

End Namespace
