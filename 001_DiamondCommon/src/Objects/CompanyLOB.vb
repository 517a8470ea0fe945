' Describes a line of business offered by a company, keyed by an IdValue and mapped column by
' column to the CompanyLOB table. Unlike Blob, its setters assign the fields directly, with no
' SetFieldValue call. Only LOBName has serialization handling: a blank name is dropped from the
' output, and Nothing becomes an empty string after writing or reading.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "CompanyLOB", "companylob_id", New String() {})> _
    Public Class CompanyLOB
        Inherits InsObject

#Region " Field Declarations "

        <DataField("companylob_id")> _
        <DataMember(name:="CompanyLOBId", EmitDefaultValue:=False)> _
        Protected m_CompanyLOBId As IdValue
        <DataField("company_id")> _
        <DataMember(name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer
        <DataField("lob_id")> _
        <DataMember(name:="LOBId", EmitDefaultValue:=False)> _
        Protected m_LOBId As Integer
        ''' <summary>
        ''' LOBName has no initializer and the class has no constructor, so a newly created object
        ''' holds Nothing here until the name is set; only the serialization callbacks replace
        ''' Nothing with an empty string.
        ''' </summary>
        <DataField("lobname")> _
        <DataMember(Name:="LOBName", EmitDefaultValue:=False)> _
        Protected m_LOBName As String

#End Region

#Region " Field Accessors "

        ''' <summary>
        ''' There is no lazy creation here, so CompanyLOBId returns Nothing until it is assigned or
        ''' loaded.
        ''' </summary>
        Public Property CompanyLOBId As IdValue
            Get
                Return m_CompanyLOBId
            End Get
            Set
                m_CompanyLOBId = Value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set
                m_CompanyId = Value
            End Set
        End Property

        Public Property LOBId As Integer
            Get
                Return m_LOBId
            End Get
            Set
                m_LOBId = Value
            End Set
        End Property

        Public Property LOBName As String
            Get
                Return m_LOBName
            End Get
            Set
                m_LOBName = Value
            End Set
        End Property

#End Region

#Region " Event Handlers "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' A name made only of spaces is also dropped, and after OnSerializedMethod it reads as
            ' an empty string.
            If String.IsNullOrWhiteSpace(m_LOBName) Then
                m_LOBName = Nothing
            End If

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_LOBName Is Nothing Then
                m_LOBName = String.Empty
            End If

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_LOBName Is Nothing Then
                m_LOBName = String.Empty
            End If

        End Sub

#End Region

    End Class

End Namespace
