' Holds the column values of one claim payee link record as a data-contract object. Each field
' pairs a DataField column name with a DataMember wire name. Each property returns its field
' directly and writes through the inherited SetFieldValue. The three serialization callbacks touch
' only DisplayName: before the object is written, Nothing becomes an empty string, and once
' writing or reading is done, a blank value goes back to Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports System.Xml.Serialization

Namespace Objects.Claims.Feature
    ''' <summary>
    ''' The four column names in the DataTable array are the same four columns mapped by the first
    ''' four fields below, so renaming any of those columns means editing both places.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="EvaluationPayeeLink")>
    <DataTable("connection_company", "ClaimFeatureEvaluationClaimPayeeLink", "", New String() {"claimcontrol_id", "claimant_num", "claimfeature_num", "claimpayee_id"})>
    <DataFieldMissing("displayname", "added_date")>
    Public Class EvaluationPayeeLink
        Inherits InsTableObject

#Region " Class Members "

        ''' <summary>
        ''' With EmitDefaultValue set to False, a zero in any of these Integer fields is left out of
        ''' the serialized output, so a reader cannot tell an explicit 0 from an absent member.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        <DataField("claimpayee_id")>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As Integer

        <DataField("claimpayeesubtype_id")>
        <DataMember(Name:="ClaimPayeeSubTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeSubTypeId As Integer

        <DataField("claimsubrogationtype_id")>
        <DataMember(Name:="ClaimSubrogationTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimSubrogationTypeId As Integer

        ''' <summary>
        ''' The contract name written for this field is ClaimPpayeeLevyTypeId, not the property's
        ''' spelling. Serialized data carries that exact name, so changing it changes what every
        ''' reader must expect.
        ''' </summary>
        <DataField("claimpayeelevytype_id")>
        <DataMember(Name:="ClaimPpayeeLevyTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeLevyTypeId As Integer

        <DataField("amount_requested")>
        <DataMember(Name:="AmountRequested", EmitDefaultValue:=False)>
        Protected m_AmountRequested As Decimal

        <DataField("displayname", True)>
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        Protected m_DisplayName As String

#End Region

#Region " Constructors & Destructors "

#End Region

#Region " Public Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set
                ' Setters go through SetFieldValue with the property name instead of assigning the
                ' field, so whatever the base class does on a change applies to every property
                ' alike.
                Me.SetFieldValue(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set
                Me.SetFieldValue(m_ClaimantNum, Value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set
                Me.SetFieldValue(m_ClaimFeatureNum, Value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set
                Me.SetFieldValue(m_ClaimPayeeId, Value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property ClaimPayeeSubTypeId() As Integer
            Get
                Return m_ClaimPayeeSubTypeId
            End Get
            Set
                Me.SetFieldValue(m_ClaimPayeeSubTypeId, Value, "ClaimPayeeSubTypeId", True)
            End Set
        End Property

        Public Property ClaimSubrogationTypeId() As Integer
            Get
                Return m_ClaimSubrogationTypeId
            End Get
            Set
                Me.SetFieldValue(m_ClaimSubrogationTypeId, Value, "ClaimSubrogationTypeId", True)
            End Set
        End Property

        Public Property ClaimPayeeLevyTypeId() As Integer
            Get
                Return m_ClaimPayeeLevyTypeId
            End Get
            Set
                Me.SetFieldValue(m_ClaimPayeeLevyTypeId, Value, "ClaimPayeeLevyTypeId", True)
            End Set
        End Property

        Public Property AmountRequested() As Decimal
            Get
                Return m_AmountRequested
            End Get
            Set
                Me.SetFieldValue(m_AmountRequested, Value, "AmountRequested", True)
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set
                Me.SetFieldValue(m_DisplayName, Value, "DisplayName", True)
            End Set
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' The empty string is not the default for a String, so the EmitDefaultValue rule does not
        ''' drop it, and DisplayName is always present in the output, if only as an empty value.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            'Make sure that the null property strings are EMPTY STRINGS BEFORE serialization
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty

        End Sub

        ''' <summary>
        ''' This also clears whitespace-only names that existed before writing: a DisplayName of "
        ''' " is sent as "  " and then becomes Nothing on the sending object.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            'Return the empty property strings to Nothing so we don't physically
            'save them to the database if we serialize them to the Database.
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing

        End Sub

        ''' <summary>
        ''' A received name that is missing, empty or blank ends up as Nothing, the same state the
        ''' sender's object is left in after OnSerializedMethod.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Return the empty property strings to Nothing so we don't physically
            'save them to the database if we serialize them to the Database.
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing

        End Sub

#End Region

    End Class
End Namespace
