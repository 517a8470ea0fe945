' Holds the identifying values for a payee on one claim transaction: claim control id, claimant
' number, feature number, transaction number, payee id, payee type id and a multiple-party role
' id. Each public property reads its protected field directly and writes through the inherited
' SetFieldValue. The setter passes the field by reference together with the property's name and
' True, so every change to this object goes through one base-class call. Each field has two
' mappings: a DataField column name for the table and a DataMember name for data-contract
' serialization.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims

Namespace Objects.Claims.Transaction
    <DataContract(Name:="ClaimTransactionPayee", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "ClaimTransactionPayee", "", New String() {"claimcontrol_id", "claimant_num", "claimfeature_num", "claimtransaction_num", "claimpayee_id", "claimpayeetype_id"})> _
    <Serializable()> _
    Public Class Payee
        Inherits InsObject

        ''' <summary>
        ''' EmitDefaultValue False means a zero here is left out of the serialized data. A reader
        ''' that finds the member missing keeps the Integer default, so a ClaimControlId of 0
        ''' round-trips as 0 without ever being written. The same holds for every field below.
        ''' </summary>
        <DataField("claimcontrol_id")> _
            <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                ' Every setter in this class follows the same pattern: field by reference, new
                ' value, the property's own name as a string, and True.
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        <DataField("claimant_num")> _
            <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Integer
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        <DataField("claimfeature_num")> _
            <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Protected m_ClaimFeatureNum As Integer
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        <DataField("claimtransaction_num")> _
            <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
        Protected m_ClaimTransactionNum As Integer
        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        <DataField("claimpayee_id")> _
            <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeId As Integer
        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        <DataField("claimpayeetype_id")> _
            <DataMember(Name:="ClaimPayeeTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeTypeId As Integer
        Public Property ClaimPayeeTypeId() As Integer
            Get
                Return m_ClaimPayeeTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeTypeId, value, "ClaimPayeeTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other fields, this one is named after its column rather than its property.
        ''' Its column is also absent from the key list in the DataTable attribute above.
        ''' </summary>
        <DataField("claimpayeemultiplepartypayeerole_id")> _
            <DataMember(Name:="ClaimPayeeMultiplePartyPayeeRoleId", EmitDefaultValue:=False)> _
        Protected m_claimpayeemultiplepartypayeerole_id As Integer
        Public Property ClaimPayeeMultiplePartyPayeeRoleId() As Integer
            Get
                Return m_claimpayeemultiplepartypayeerole_id
            End Get
            Set(ByVal value As Integer)
                ' The name passed is the public property name, not the field or column name, as in
                ' the other setters.
                SetFieldValue(Of Integer)(m_claimpayeemultiplepartypayeerole_id, value, "ClaimPayeeMultiplePartyPayeeRoleId", True)
            End Set
        End Property

    End Class
End Namespace
