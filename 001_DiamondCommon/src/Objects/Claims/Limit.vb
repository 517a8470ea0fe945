' Holds one limit record as a data-contract object with five column-mapped fields. Each property
' writes through the inherited SetFieldValue. Because every DataMember sets EmitDefaultValue to
' False, the serialization hooks clear a blank AggregateCode to Nothing so it is left out of the
' payload. The hooks then restore it to String.Empty after serializing and after deserializing, so
' that field holds String.Empty rather than Nothing once either step ends.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' ClaimLimit Diamond Class
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLimit")> _
    <DataTable("connection_company", "ClaimExposure", "", New String() {"claimexposure_id"})> _
    Public Class Limit
        Inherits InsObject

#Region "Member Variables"
        ''' <summary>
        ''' As in the import record, DataField gives the column and DataMember Name gives the wire
        ''' name. An Integer of 0 is omitted when writing and is read back as 0.
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer
        <DataField("claimlimit_num")> _
        <DataMember(Name:="ClaimLimitNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLimitNum As Integer
        ''' <summary>
        ''' AggregateCode is this class's only String field and the only field the three hooks
        ''' touch. A new String field would need a line in each hook.
        ''' </summary>
        <DataField("aggregate_code")> _
        <DataMember(Name:="AggregateCode", EmitDefaultValue:=False)> _
        Protected m_AggregateCode As String
        <DataField("coveragelevel_id")> _
        <DataMember(Name:="CoverageLevelId", EmitDefaultValue:=False)> _
        Protected m_CoverageLevelId As Integer
        ''' <summary>
        ''' A LimitAmount of exactly 0.0 is the default Double, so it is not written and is read
        ''' back as 0.0. No hook is needed for it.
        ''' </summary>
        <DataField("limit_amount")> _
        <DataMember(Name:="LimitAmount", EmitDefaultValue:=False)> _
        Protected m_LimitAmount As Double
#End Region

#Region "Constructor(s)"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Each setter hands its field ByRef to SetFieldValue with a name string that matches the
        ''' property name and True. The name string must change whenever the property is renamed.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property
        Public Property ClaimLimitNum() As Integer
            Get
                Return m_ClaimLimitNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLimitNum, value, "ClaimLimitNum", True)
            End Set
        End Property
        Public Property AggregateCode() As String
            Get
                Return m_AggregateCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AggregateCode, value, "AggregateCode", True)
            End Set
        End Property
        Public Property CoverageLevelId() As Integer
            Get
                Return m_CoverageLevelId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageLevelId, value, "CoverageLevelId", True)
            End Set
        End Property
        Public Property LimitAmount() As Double
            Get
                Return m_LimitAmount
            End Get
            Set(ByVal value As Double)
                SetFieldValue(m_LimitAmount, value, "LimitAmount", True)
            End Set
        End Property
#End Region

#Region "DataContract Serialization Events"

        '''-----------------------------------------------------------------------------------
        ''' <summary>
        '''   OnSerializing Method - Sets the reference type variables that are 
        '''  currently empty to Nothing before the serialization.
        ''' </summary>
        ''' <remarks>
        '''   String variables which are empty or whitespace are set to Nothing.
        ''' </remarks>
        ''' -----------------------------------------------------------------------------------
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' A blank or whitespace-only code, such as two spaces, becomes Nothing so
            ' EmitDefaultValue False leaves it out of the payload. A non-blank code is kept
            ' unchanged.
            If String.IsNullOrWhiteSpace(m_AggregateCode) Then m_AggregateCode = Nothing
        End Sub

        '''-----------------------------------------------------------------------------------
        ''' <summary>
        '''   OnSerialize Method - Initalizes the reference type variables that are 
        '''  currently set to Nothing after the serialization.
        ''' </summary>
        ''' -----------------------------------------------------------------------------------
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' This restores String.Empty on the live object after writing, so a whitespace-only
            ' code comes back as "" rather than as its original spaces.
            If m_AggregateCode Is Nothing Then m_AggregateCode = String.Empty
        End Sub

        '''-----------------------------------------------------------------------------------
        ''' <summary>
        '''   OnDeserialize Method - Initalizes the reference type variables that are 
        '''  currently set to Nothing after the deserialization.
        ''' </summary>
        ''' -----------------------------------------------------------------------------------
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' When the code was left out of the payload, the serializer leaves it as Nothing, and
            ' this sets it to String.Empty. That matches the state OnSerializedMethod leaves.
            If m_AggregateCode Is Nothing Then m_AggregateCode = String.Empty
        End Sub

#End Region

    End Class
End Namespace
