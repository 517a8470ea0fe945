' Holds one ClaimFeatureFormActivity row: the claim, claimant, feature and claimforms id it
' belongs to, a sequence number, an activity code, when it was added, a user id and a description.
' Properties read protected fields and write through the inherited SetFieldValue with the property
' name and True. Around serialization, a blank description and an empty Added date are turned into
' nothing so they can be left out. They are turned back into String.Empty and an empty date once
' serialization ends and again after deserialization.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Feature

    <Serializable()>
    <DataContract(Name:="ClaimFeatureFormActivity", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFeatureFormActivity", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "claimforms_id", "num")>
    Public Class FormActivity
        Inherits InsObject

        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        <DataField("claimforms_id")>
        <DataMember(Name:="ClaimFormsId", EmitDefaultValue:=False)>
        Protected m_ClaimFormsId As Integer

        Public Property ClaimFormsId As Integer
            Get
                Return m_ClaimFormsId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFormsId, value, "ClaimFormsId", True)
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue False, a Num of 0 is not written and reads back as 0, so the
        ''' receiver cannot tell 0 from missing.
        ''' </summary>
        <DataField("num")>
        <DataMember(Name:="Num", EmitDefaultValue:=False)>
        Protected m_Num As Integer

        Public Property Num As Integer
            Get
                Return m_Num
            End Get
            Set(value As Integer)
                SetFieldValue(m_Num, value, "Num", True)
            End Set
        End Property

        <DataField("claimformsactivitycode_id")>
        <DataMember(Name:="ClaimFormsActivityCodeId", EmitDefaultValue:=False)>
        Protected m_ClaimFormsActivityCodeId As Integer

        Public Property ClaimFormsActivityCodeId As Integer
            Get
                Return m_ClaimFormsActivityCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFormsActivityCodeId, value, "ClaimFormsActivityCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Added is the only InsDateTime here and, with Description, one of the two fields the
        ''' callbacks adjust.
        ''' </summary>
        <DataField("added")>
        <DataMember(Name:="Added", EmitDefaultValue:=False)>
        Protected m_Added As InsDateTime

        Public Property Added As InsDateTime
            Get
                Return m_Added
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_Added, value, "Added", True)
            End Set
        End Property

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Changes this object just before it is serialized. OnSerializedMethod must undo every
        ''' change made here, so keep their field lists identical.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' Nothing, "" and whitespace-only text all become Nothing, so none of them is emitted.
            ' After OnSerializedMethod runs, the object's own Description is String.Empty,
            ' whatever blank text it held before.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' Only an empty Added is switched to its nothing state; a filled Added is serialized
            ' unchanged.
            If m_Added.IsEmpty() Then m_Added.SetToNothing()

        End Sub

        ''' <summary>
        ''' Puts the object back in its usual form once serialization is done: no Nothing
        ''' description and no nothing date.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Added.IsNothing() Then m_Added.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Members absent from the incoming data are not set by the serializer. This gives them the
        ''' same String.Empty and empty-date form as after OnSerializedMethod.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Added.IsNothing() Then m_Added.SetToEmpty()

        End Sub

    End Class

End Namespace
