' Describes one risk unit tied to a policy form, with a key name and value, claim, claimant and
' feature numbers, and a form level, as a serializable data contract built on InsObject. Unlike
' the table-backed classes, it carries no DataTable attribute. Its fields are Private, so
' subclasses reach them only through the properties. Each setter passes its value and contract
' name to SetFieldValue. The serialization callbacks drop blank text from the output and hand back
' empty strings afterward.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy.PolicyForms

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    Public Class PolicyFormRisk

        Inherits InsObject

#Region " Fields "

        ''' <summary>
        ''' Nothing on a new object, since neither an initializer nor the constructor sets it; the
        ''' callbacks below change that only once a serialization pass has run.
        ''' </summary>
        <DataField("unit_dscr"), DataMember(Name:="UnitDescription", EmitDefaultValue:=False)>
        Private m_UnitDescription As String

        <DataField("key_name"), DataMember(Name:="KeyName", EmitDefaultValue:=False)>
        Private m_KeyName As String

        <DataField("key_value"), DataMember(Name:="KeyValue", EmitDefaultValue:=False)>
        Private m_KeyValue As String

        ''' <summary>
        ''' Integer members marked EmitDefaultValue:=False are left out of the output when zero and
        ''' read back as zero when absent, so zero and missing look the same.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        <DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Integer

        ''' <summary>
        ''' Has only a DataMember attribute and no DataField column name, so it is part of the
        ''' contract but not of the column mapping the other fields declare.
        ''' </summary>
        <DataMember(Name:="FormLevel", EmitDefaultValue:=False)>
        Private m_FormLevel As Integer

#End Region

        Public Sub New()

        End Sub

#Region " Properties "

        Public Property UnitDescription As String

            Get

                Return m_UnitDescription

            End Get
            Set(value As String)

                SetFieldValue(m_UnitDescription, value, "UnitDescription")

            End Set
        End Property

        Public Property KeyName As String

            Get

                Return m_KeyName

            End Get
            Set(value As String)

                SetFieldValue(m_KeyName, value, "KeyName")

            End Set
        End Property

        Public Property KeyValue As String

            Get

                Return m_KeyValue

            End Get
            Set(value As String)

                SetFieldValue(m_KeyValue, value, "KeyValue")

            End Set
        End Property

        Public Property ClaimControlId As Integer

            Get

                Return m_ClaimControlId

            End Get
            Set(value As Integer)

                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")

            End Set
        End Property

        Public Property ClaimantNum As Integer

            Get

                Return m_ClaimantNum

            End Get
            Set(value As Integer)

                SetFieldValue(m_ClaimantNum, value, "ClaimantNum")

            End Set
        End Property

        Public Property ClaimFeatureNum As Integer

            Get

                Return m_ClaimFeatureNum

            End Get
            Set(value As Integer)

                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum")

            End Set
        End Property

        Public Property FormLevel As Integer
            Get
                Return m_FormLevel
            End Get
            Set(value As Integer)
                SetFieldValue(m_FormLevel, value, "FormLevel")
            End Set
        End Property

#End Region

#Region " Serialization Methods "

        ''' <summary>
        ''' Turns empty or whitespace-only text into Nothing so those members are skipped in the
        ''' output; a KeyValue of "  " is written as absent and afterward reads as "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_UnitDescription) Then m_UnitDescription = Nothing
            If String.IsNullOrWhiteSpace(m_KeyName) Then m_KeyName = Nothing
            If String.IsNullOrWhiteSpace(m_KeyValue) Then m_KeyValue = Nothing

        End Sub

        ''' <summary>
        ''' Puts cleared text back as empty strings on the live object once writing ends.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_UnitDescription Is Nothing Then m_UnitDescription = String.Empty
            If m_KeyName Is Nothing Then m_KeyName = String.Empty
            If m_KeyValue Is Nothing Then m_KeyValue = String.Empty

        End Sub

        ''' <summary>
        ''' Replaces text members missing from the input with empty strings, so the three text
        ''' properties no longer return Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_UnitDescription Is Nothing Then m_UnitDescription = String.Empty
            If m_KeyName Is Nothing Then m_KeyName = String.Empty
            If m_KeyValue Is Nothing Then m_KeyValue = String.Empty

        End Sub

#End Region

    End Class

End Namespace
