' Holds a program type id and its description as a serializable data object. It follows the same
' pattern as the other configuration objects: fields are mapped by DataField and DataMember,
' getters read directly, and setters go through the inherited SetFieldValue. Its serialization
' callbacks handle the single string field. A blank description is dropped as Nothing while
' writing and restored to String.Empty after writing or reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.Configuration

    ''' <summary>
    ''' DataTable names programtype_id twice, the same column m_ProgramTypeId maps to.
    ''' DataFieldMissing lists two date columns this class does not declare.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ProgramType", "programtype_id", "programtype_id")>
    <DataFieldMissing("pcadded_date", "last_modified_date")>
    Public Class SublineProgramType
        Inherits InsTableObject

        'All Fields should use DataField
        'All Field properties should use DataMember

        <DataField("programtype_id")>
        <DataMember(Name:="ProgramTypeId", emitDefaultValue:=False)>
        Protected m_ProgramTypeId As Integer

        <DataField("dscr")>
        <DataMember(Name:="Description", emitDefaultValue:=False)>
        Protected m_Description As String

        Public Sub New()
            MyBase.New()
        End Sub

        'All Fields should have public properties

        Public Property ProgramTypeId As Integer
            Get
                Return m_ProgramTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ProgramTypeId, value, "ProgramTypeId")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "description")
            End Set
        End Property

#Region " Data Object Persistence "

        'DO NOT MODIFY CODE IN THIS REGION

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text such as "  " becomes Nothing so emitDefaultValue:=False omits
            ' it, and it returns as String.Empty afterwards.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' After reading, an omitted description stays Nothing because no constructor ran, so
            ' it is set to String.Empty here.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

End Namespace
