' Carries one client history entry: a contact view id, policy and claim numbers, a description and
' an editable flag, each tagged with a column name and a data-contract member. Setters hand the
' field and the new value to the inherited SetFieldValue2. The serialization callbacks bracket
' each write and also run after each read, so the string fields are empty strings in memory but
' are left out of the serialized form when blank.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClientHistory
        Inherits InsPolicyEntity

#Region " Constructors "

        ''' <exclude/>
        Public Sub New()

            MyBase.New()

        End Sub

#End Region

#Region " Field Declarations "

        <DataField("clientcontactview_id")> _
        <DataMember(Name:="ClientContactViewId", EmitDefaultValue:=False)> _
        Private m_ClientContactViewId As Integer

        ''' <summary>
        ''' These String.Empty initializers only run when the constructor runs; deserialized
        ''' instances get the same guarantee from OnDeserializedMethod.
        ''' </summary>
        <DataField("policy_number")> _
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Private m_PolicyNumber As String = String.Empty

        <DataField("claim_number")> _
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Private m_ClaimNumber As String = String.Empty

        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Private m_Description As String = String.Empty

        ''' <summary>
        ''' Unlike the other fields, this one has a data-contract member but no DataField attribute;
        ''' with EmitDefaultValue False, a False value is not written and reads back as False.
        ''' </summary>
        <DataMember(Name:="Editable", EmitDefaultValue:=False)> _
        Private m_Editable As Boolean = False

#End Region

#Region " Field Accessors "

        Public Property ClientContactViewId As Integer
            Get
                Return m_ClientContactViewId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ClientContactViewId, value)
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue2(m_PolicyNumber, value)
            End Set
        End Property

        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                SetFieldValue2(m_ClaimNumber, value)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue2(m_Description, value)
            End Set
        End Property

        Public Property Editable As Boolean
            Get
                Return m_Editable
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_Editable, value)
            End Set
        End Property

#End Region

#Region " Event Handlers "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' Blank or whitespace-only values are set to Nothing so they are omitted from the
            ' output; for example, a ClaimNumber of " " is not written and reads back as an empty
            ' string.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
                m_ClaimNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' Runs after the write and turns the fields nulled in OnSerializingMethod back into
            ' empty strings, so a whitespace-only value comes back empty, not as its spaces.
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' A member missing from the input leaves its field Nothing, because constructors and
            ' field initializers are skipped on deserialization, so it is reset to empty here.
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

        End Sub

#End Region

    End Class

End Namespace
