' Holds one policy term record (version, type, length in months, guaranteed rate period,
' description, company-usage text and its own id) as a serializable object. Each field carries
' both a data-contract member name and a column name. Property setters hand every change to the
' inherited SetFieldValue with the property's name instead of writing the field directly. The
' three serialization callbacks act around each write and after each read. They keep the two
' string fields as Nothing only while the object is being written, and as String.Empty after any
' write or read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PolicyTerm", "", New String() {"policyterm_id"})>
    Public Class PolicyTerm
        Inherits InsPolicyObject

        ''' <summary>
        ''' With EmitDefaultValue set to False, a zero in any of these Integer fields is left out of
        ''' the serialized output, and a member missing from incoming data reads back as zero.
        ''' </summary>
        <DataMember(Name:="PolicyTermVersionId", EmitDefaultValue:=False)>
        <DataField("policytermversion_id")>
        Private m_PolicyTermVersionId As Integer

        <DataMember(Name:="PolicyTermTypeId", EmitDefaultValue:=False)>
        <DataField("policytermtype_id")>
        Private m_PolicyTermTypeId As Integer

        <DataMember(Name:="Months", EmitDefaultValue:=False)>
        <DataField("months")>
        Private m_Months As Integer

        <DataMember(Name:="GuaranteedRatePeriodMonths", EmitDefaultValue:=False)>
        <DataField("guaranteedrateperiodmonths")>
        Private m_GuaranteedRatePeriodMonths As Integer

        ''' <summary>
        ''' The two String fields start as Nothing in a new instance, since the constructor does not
        ''' set them; only the serialization callbacks below turn Nothing into String.Empty.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        <DataField("dscr")>
        Private m_Description As String

        <DataMember(Name:="UsedByCompany", EmitDefaultValue:=False)>
        <DataField("usedbycompany")>
        Private m_UsedByCompany As String

        <DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)>
        <DataField("policyterm_id")>
        Private m_PolicyTermId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

#Region "Serialization"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only text becomes Nothing, so that EmitDefaultValue:=False drops
            ' the member from the output instead of writing an empty value.
            If (String.IsNullOrWhiteSpace(m_Description)) Then
                m_Description = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_UsedByCompany)) Then
                m_UsedByCompany = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Nothing is put back as String.Empty once the write ends, so a Description of three
            ' spaces becomes an empty string, not its original text, after the object has been
            ' serialized.
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If

            If (m_UsedByCompany Is Nothing) Then
                m_UsedByCompany = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members absent from the incoming data stay Nothing; replacing them with String.Empty
            ' means readers of Description or UsedByCompany after deserialization get an empty
            ' string.
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If

            If (m_UsedByCompany Is Nothing) Then
                m_UsedByCompany = String.Empty
            End If
        End Sub

#End Region

#Region " Properties "

        Public Property PolicyTermVersionId As Integer
            Get
                Return m_PolicyTermVersionId
            End Get
            Set(ByVal value As Integer)
                ' Every setter in this class passes its property name and True to the base class's
                ' SetFieldValue.
                SetFieldValue(m_PolicyTermVersionId, value, NameOf(PolicyTermVersionId), True)
            End Set
        End Property

        Public Property PolicyTermTypeId As Integer
            Get
                Return m_PolicyTermTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyTermTypeId, value, NameOf(PolicyTermTypeId), True)
            End Set
        End Property

        Public Property Months As Integer
            Get
                Return m_Months
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Months, value, NameOf(Months), True)
            End Set
        End Property

        Public Property GuaranteedRatePeriodMonths As Integer
            Get
                Return m_GuaranteedRatePeriodMonths
            End Get
            Set(value As Integer)
                SetFieldValue(m_GuaranteedRatePeriodMonths, value, NameOf(GuaranteedRatePeriodMonths), True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, NameOf(Description), True)
            End Set
        End Property

        Public Property UsedByCompany As String
            Get
                Return m_UsedByCompany
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UsedByCompany, value, NameOf(UsedByCompany), True)
            End Set
        End Property

        Public Property PolicyTermId As Integer
            Get
                Return m_PolicyTermId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyTermId, value, NameOf(PolicyTermId), True)
            End Set
        End Property

#End Region

    End Class
End Namespace
