Imports System
Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant

    ''' <summary>
    ''' Represents a Form Activity
    ''' </summary>
    <Serializable(), _
    DataContract(Name:="ClaimantFormActivity", Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    Attributes.DataTable("connection_company", "ClaimantFormActivity", "", New String() {"claimcontrol_id", "claimant_num", "claimforms_id", "num"})> _
    Public Class FormActivity
        Inherits InsObject

#Region " Class Variables "

        ' Keys
        <Attributes.DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' The table key has four columns: claim control id, this claimant number, the form id and
        ''' Num. Num therefore tells apart activities on the same claimant form. A key value of 0 is
        ''' omitted from the payload.
        ''' </summary>
        <Attributes.DataField("claimant_num")> _
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Integer
        <Attributes.DataField("claimforms_id")> _
        <DataMember(Name:="ClaimFormsId", EmitDefaultValue:=False)> _
        Protected m_ClaimFormsId As Integer
        <Attributes.DataField("num")> _
        <DataMember(Name:="Num", EmitDefaultValue:=False)> _
        Protected m_Num As Integer

        ' Variables
        <Attributes.DataField("claimformsactivitycode_id")> _
        <DataMember(Name:="ClaimFormsActivityCodeId", EmitDefaultValue:=False)> _
        Protected m_ClaimFormsActivityCodeId As Integer
        ''' <summary>
        ''' The serialization hooks also move this value between its empty and Nothing states, not
        ''' only the Description string.
        ''' </summary>
        <Attributes.DataField("added")> _
        <DataMember(Name:="Added", EmitDefaultValue:=False)> _
        Protected m_Added As InsDateTime
        <Attributes.DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer
        <Attributes.DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String

#End Region

#Region " Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFormsId() As Integer
            Get
                Return m_ClaimFormsId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFormsId, value, "ClaimFormsId", True)
            End Set
        End Property

        Public Property Num() As Integer
            Get
                Return m_Num
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_Num, value, "Num", True)
            End Set
        End Property

        Public Property ClaimFormsActivityCodeId() As Integer
            Get
                Return m_ClaimFormsActivityCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFormsActivityCodeId, value, "ClaimFormsActivityCodeId", True)
            End Set
        End Property

        Public Property Added() As InsDateTime
            Get
                Return m_Added
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_Added, value, "Added", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

#End Region

#Region " Event Handlers "

        ''' <summary>
        ''' Ensures all non-populated strings are set to nothing prior to serialization.
        ''' </summary>
        ''' <param name="context">The method that fires before serialization and is used to
        ''' determine the streaming context</param>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' This is a direct field write, so SetFieldValue is not called. Whitespace-only text
            ' becomes Nothing and is left out of the payload.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' An Added value for which IsEmpty is true is put into its Nothing state for the
            ' payload. OnSerializedMethod puts it back with SetToEmpty.
            If m_Added.IsEmpty() Then m_Added.SetToNothing()
        End Sub

        ''' <summary>
        ''' Ensures all strings set to nothing after serialization are set back to String.Empty
        ''' </summary>
        ''' <param name="context">The method that fires after serialization and is used to
        ''' determine the streaming context</param>
        ''' <remarks>This ensures that nothing has been changed after the object has been serialized</remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after writing, so the sender's object does not keep Nothing. A
            ' whitespace-only description ends as String.Empty rather than its original spaces.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Added.IsNothing() Then m_Added.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Ensures all strings set to nothing after deserialization are set back to String.Empty
        ''' </summary>
        ''' <param name="context">The method that fires after deserialization and is used to
        ''' determine the streaming context</param>
        ''' <remarks>This ensures that all strings that have been set to nothing
        ''' post-deseriazation are set back to String.Empty</remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            ' An Added value that arrives in its Nothing state is set to empty, matching what
            ' OnSerializedMethod leaves on the sending side.
            If m_Added.IsNothing() Then m_Added.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
