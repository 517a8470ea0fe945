' Holds one row of a client contact listing (an id, a policy number, a claim number, a description
' and an editable flag) as a data-contract object derived from InsPolicyEntity. Each property
' setter passes the new value and the property's name to the inherited SetFieldValue instead of
' writing its field directly. Three serialization callbacks run around every pass. Before writing,
' blank strings become Nothing, so EmitDefaultValue:=False drops them from the output. After
' writing and after reading, Nothing is turned back into String.Empty, so a finished pass leaves
' none of the three strings as Nothing.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClientContactView
        Inherits InsPolicyEntity

        <DataField("clientcontactview_id"), DataMember(Name:="ClientContactViewId", EmitDefaultValue:=False)> Private m_ClientContactViewId As Integer
        <DataField("policy_number"), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
        <DataField("claim_number"), DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> Private m_ClaimNumber As String = String.Empty
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String = String.Empty
        ''' <summary>
        ''' Unlike the fields above, Editable carries no DataField name, only a DataMember. With
        ''' EmitDefaultValue:=False a False value is left out of the output and reads back as False.
        ''' </summary>
        <DataMember(Name:="Editable", EmitDefaultValue:=False)> Private m_Editable As Boolean = False


        Public Property ClientContactViewId As Integer
            Get
                Return m_ClientContactViewId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ClientContactViewId, Value, "ClientContactViewId", True)
            End Set
        End Property


        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(Value As String)
                SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property


        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(Value As String)
                SetFieldValue(m_ClaimNumber, Value, "ClaimNumber", True)
            End Set
        End Property


        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property


        Public Property Editable As Boolean
            Get
                Return m_Editable
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_Editable, Value, "Editable", True)
            End Set
        End Property


        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Whitespace counts as blank here, so a description of "   " is written as absent and
            ' becomes String.Empty in memory after OnSerializedMethod; the spaces are not kept.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Field initializers do not run on a deserialized object, so a string omitted from the
            ' input arrives as Nothing; these lines restore the String.Empty default a new
            ' instance would have.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

    End Class
End Namespace
