' Holds five values as a serializable data object: lob, coverage code and program type ids, a
' subline number and a package flag. Each value is mapped to a column by DataField and to a wire
' name by DataMember. Getters return the fields directly, and setters pass each change to the
' inherited SetFieldValue. There are no serialization callbacks, since with only Integer and
' Boolean fields there is no Nothing-versus-empty state to normalise.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.Configuration

    ''' <summary>
    ''' The trailing DataTable arguments are lob_id, coveragecode_id, programtype_id and package,
    ''' each mapped to a field below; subline is the only column not among them. DataFieldMissing
    ''' lists three date columns that this class does not declare.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "SubLineLobCoverageCodeProgramTypeLink", "", "lob_id", "coveragecode_id", "programtype_id", "package")>
    <DataFieldMissing("added_date", "pcadded_date", "last_modified_date")>
    Public Class SubLineLobCoverageCodeProgramTypeLink
        Inherits InsTableObject

        '        All Fields should use DataField()
        '        All Field properties should use DataMember()

        <DataField("lob_id")>
        <DataMember(Name:="LobId", emitDefaultValue:=False)>
        Protected m_LobId As Integer

        <DataField("coveragecode_id")>
        <DataMember(Name:="CoverageCodeId", emitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer

        <DataField("programtype_id")>
        <DataMember(Name:="ProgramTypeId", emitDefaultValue:=False)>
        Protected m_ProgramTypeId As Integer

        ''' <summary>
        ''' Under emitDefaultValue:=False a subline of 0 is left out of the output and reads back as
        ''' 0, the same as an absent value.
        ''' </summary>
        <DataField("subline")>
        <DataMember(Name:="Subline", emitDefaultValue:=False)>
        Protected m_Subline As Integer

        <DataField("package")>
        <DataMember(Name:="Package", emitDefaultValue:=False)>
        Protected m_Package As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        ' All Fields should have public properties

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                ' The name passed to SetFieldValue matches the property name in every setter of
                ' this class.
                SetFieldValue(m_LobId, value, "LobId")
            End Set
        End Property

        Public Property CoverageCodeId As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId")
            End Set
        End Property

        Public Property ProgramTypeId As Integer
            Get
                Return m_ProgramTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ProgramTypeId, value, "ProgramTypeId")
            End Set
        End Property

        Public Property Subline As Integer
            Get
                Return m_Subline
            End Get
            Set(value As Integer)
                SetFieldValue(m_Subline, value, "Subline")
            End Set
        End Property

        Public Property Package As Boolean
            Get
                Return m_Package
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Package, value, "Package")
            End Set
        End Property
    End Class

End Namespace
