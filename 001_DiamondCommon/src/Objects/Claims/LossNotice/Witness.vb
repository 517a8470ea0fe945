' Defines the serializable witness record of a claim loss notice image, mapped to the
' ClaimLnWitness table with a column list of master id, image number and witness number. The
' witness number is exposed through UnitNum, which lets the record implement IPDetObjWithUnitNum.
' The interface's other members are either plain unmapped properties or methods that return empty
' strings or do nothing. The Entity attribute names the witness link tables, three of which match
' the name, address and phone witness link records. Serialization callbacks leave Remarks out of
' the output when it is blank, and put back an empty string afterward.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

#End Region

#Region " Witness "

Namespace Objects.Claims.LossNotice
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeWitness")> _
    <DataTable("connection_company", "ClaimLnWitness", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnwitness_num"})> _
    <Entity("ClaimLnWitnessNameLink", "ClaimLnWitnessAddressLink", "ClaimLnWitnessPhoneLink", "ClaimLnWitnessEmailLink", True, False, False, False, False)> _
    Public Class Witness
        Inherits ClaimEntity
        Implements IPDetObjWithUnitNum

#Region " Declarations "

        <DataField("claimlnmaster_id")> _
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Protected m_ClaimLnMasterId As IdValue
        <DataField("claimlnimage_num")> _
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnImageNum As Integer
        ''' <summary>
        ''' This field is held as IdValue and reached only through UnitNum. Its contract member
        ''' keeps the name ClaimLnWitnessNum even though no property has that name.
        ''' </summary>
        <DataField("claimlnwitness_num")> _
        <DataMember(Name:="ClaimLnWitnessNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnWitnessNum As IdValue
        <DataField("claimwitnessincidentrelationship_id")> _
        <DataMember(Name:="ClaimWitnessIncidentRelationshipId", EmitDefaultValue:=False)> _
        Protected m_ClaimWitnessIncidentRelationshipId As Integer
        <DataField("relationship_id")> _
        <DataMember(Name:="RelationshipId", EmitDefaultValue:=False)> _
        Protected m_RelationshipId As Integer
        <DataField("favorable_yesno_id")> _
        <DataMember(Name:="FavorableId", EmitDefaultValue:=False)> _
        Protected m_FavorableId As Integer
        <DataField("remarks")> _
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)> _
        Protected m_Remarks As String

        Public Property ClaimLnMasterId() As IdValue
            Get
                ' Lazily creates an empty IdValue so this getter never returns Nothing.
                If m_ClaimLnMasterId Is Nothing Then
                    m_ClaimLnMasterId = New IdValue
                End If
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Maps the interface's unit number onto the witness number column. Like ClaimLnMasterId,
        ''' it creates an empty IdValue on first read, so it never returns Nothing.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                If m_ClaimLnWitnessNum Is Nothing Then
                    m_ClaimLnWitnessNum = New IdValue
                End If
                Return m_ClaimLnWitnessNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ClaimLnWitnessNum, value, "ClaimLnWitnessNum", True)
            End Set
        End Property

        Public Property ClaimWitnessIncidentRelationshipId() As Integer
            Get
                Return m_ClaimWitnessIncidentRelationshipId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimWitnessIncidentRelationshipId, value, "ClaimWitnessIncidentRelationshipId", True)
            End Set
        End Property

        Public Property RelationshipId() As Integer
            Get
                Return m_RelationshipId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RelationshipId, value, "RelationshipId", True)
            End Set
        End Property

        Public Property FavorableId() As Integer
            Get
                Return m_FavorableId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FavorableId, value, "FavorableId", True)
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Remarks, value, "Remarks", True)
            End Set
        End Property

#End Region

#Region " Empty String Handling "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only remarks become Nothing, so EmitDefaultValue False drops the
            ' member from the output. For example, "   " is serialized as an absent Remarks.
            If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores Nothing to String.Empty after writing, so the in-memory object shows empty
            ' text. Whitespace is not brought back: remarks of "   " read "" once the object has
            ' been serialized.
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A payload with no Remarks member leaves the field at Nothing. This replaces it with
            ' String.Empty, so readers can call string methods without a null check.
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
        End Sub

#End Region

#Region " IPDetObjWithUnitNum "

        ''' <summary>
        ''' These three auto-properties have no DataField or DataMember, so they are not bound to
        ''' ClaimLnWitness columns and are not part of the data contract. Their values exist only on
        ''' the object.
        ''' </summary>
        Public Property DetailStatusCode As Integer Implements IPDetObjWithUnitNum.DetailStatusCode
        Public Property PolicyId As Integer Implements IPDetObjWithUnitNum.PolicyId
        Public Property PolicyImageNum As Integer Implements IPDetObjWithUnitNum.PolicyImageNum

        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            ' Returns String.Empty, so the witness gives callers of the interface no parent unit
            ' number field name.
            Return String.Empty
        End Function

        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            ' Also returns String.Empty, so no parent unit number property name is given either.
            Return String.Empty
        End Function

        ''' <summary>
        ''' The body is empty: the parentDatas argument is ignored and no witness field changes.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

#End Region

    End Class
End Namespace

#End Region
