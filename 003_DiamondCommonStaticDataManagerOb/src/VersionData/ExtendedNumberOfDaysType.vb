' Represents an extended number-of-days type as a serializable versioned object with two integer
' values, its own id and a coverage code id, both loaded from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExtendedNumberOfDaysType
        Inherits GenericVersionObject

        <DataMember(Name:="ExtendedNumberOfDaysTypeId")> _
        Private m_ExtendedNumberOfDaysTypeId As Integer

        ''' <summary>
        ''' Serialized separately as CoverageCodeId; like the type id, it stays 0 after the
        ''' parameterless constructor.
        ''' </summary>
        <DataMember(Name:="CoverageCodeId")> _
        Private m_CoverageCodeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Both columns are required, and they are read in order, so a bad coveragecode_id throws
        ''' after the type id has already been set, leaving the object half-loaded.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExtendedNumberOfDaysTypeId = CType(dr("extendednumberofdaystype_id"), Integer)
            Me.CoverageCodeId = CType(dr("coveragecode_id"), Integer)
        End Sub


        Public Property ExtendedNumberOfDaysTypeId() As Integer
            Get
                Return m_ExtendedNumberOfDaysTypeId
            End Get
            Set(value As Integer)
                m_ExtendedNumberOfDaysTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores any integer without checking it against anything.
        ''' </summary>
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property


    End Class

End Namespace
