' Holds one transmitted payload as a row object: the raw payload bytes, the payload's name, the
' messages recorded while processing it, and the ids that tie it to an interface configuration and
' a third-party type. The class attributes map it to a table, the field attributes map each
' backing field to a column, and the DataMember attributes give the serialized names. Each setter
' hands its value to the inherited SetFieldValue2 along with the property name, so the base class
' sees each assignment by name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.DataAccess

Namespace Objects.ThirdParty.CMSMedicare
    ''' <summary>
    ''' A record of each payload that's transmitted to CMSMedicare
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
    DataTable("Connection_Diamond", "CMSMedicareTransmission",
              "cmsmedicaretransmission_id",
              "cmsmedicaretransmission_id"), DebuggerDisplay("{PayloadName} (Transmission {TransmissionId})")> _
    Public Class Transmission : Inherits InsTableObject

#Region " Properties "

        ''' <summary>
        ''' Key column, named in both id positions of the DataTable attribute. Because
        ''' EmitDefaultValue is False, a record whose id is still 0 leaves the member out of the
        ''' serialized output, and it reads back as 0.
        ''' </summary>
        <DataField("cmsmedicaretransmission_id")> _
          <DataMember(Name:="TransmissionId", EmitDefaultValue:=False)> _
        Protected m_TransmissionId As Integer

        ''' <summary>
        ''' Overloads hides any base-class property with the same name and signature, so a call made
        ''' through an InsTableObject reference would not reach this property.
        ''' </summary>
        Public Overloads Property TransmissionId() As Integer
            Get
                Return m_TransmissionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(Of Integer)(m_TransmissionId, Value, "TransmissionId", True)
            End Set
        End Property

        <DataField("interfaceconfig_id")> _
          <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)> _
        Protected m_InterfaceConfigId As Integer

        Public Overloads Property InterfaceConfigId() As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(Of Integer)(m_InterfaceConfigId, Value, "InterfaceConfigId", True)
            End Set
        End Property

        ''' <summary>
        ''' Same EmitDefaultValue rule: a Nothing payload is omitted from serialized output rather
        ''' than written as an empty array.
        ''' </summary>
        <DataField("payload_data")> _
        <DataMember(Name:="PayloadData", EmitDefaultValue:=False)> _
        Protected m_PayloadData As Byte()

        ''' <summary>
        ''' The getter returns the field's array itself, so changing its elements in place alters
        ''' the record without going through SetFieldValue2.
        ''' </summary>
        Public Overloads Property PayloadData() As Byte()
            Get
                Return m_PayloadData
            End Get
            Set(ByVal Value As Byte())
                SetFieldValue2(Of Byte())(m_PayloadData, Value, "PayloadData", True)
            End Set
        End Property

        <DataField("payload_name")> _
        <DataMember(Name:="PayloadName", EmitDefaultValue:=False)> _
        Protected m_PayloadName As String

        Public Overloads Property PayloadName() As String
            Get
                Return m_PayloadName
            End Get
            Set(ByVal Value As String)
                SetFieldValue2(Of String)(m_PayloadName, Value, "PayloadName", True)
            End Set
        End Property

        ''' <summary>
        ''' Free text. It starts as Nothing and stays Nothing until assigned, and while it is
        ''' Nothing the member is omitted from serialized output.
        ''' </summary>
        <DataField("processing_messages")> _
        <DataMember(Name:="ProcessingMessages", EmitDefaultValue:=False)> _
        Protected m_ProcessingMessages As String

        Public Overloads Property ProcessingMessages() As String
            Get
                Return m_ProcessingMessages
            End Get
            Set(ByVal Value As String)
                SetFieldValue2(Of String)(m_ProcessingMessages, Value, "ProcessingMessages", True)
            End Set
        End Property

        <DataField("thirdpartytype_id")> _
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
        Protected m_ThirdPartyTypeId As Integer

        Public Overloads Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(Of Integer)(m_ThirdPartyTypeId, Value, "ThirdPartyTypeId", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
