' Holds an employment duration type as a serializable versioned object with an integer id and an
' AcordCode string, loading both from a data row in which the code column is optional.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EmploymentDurationType
        Inherits GenericVersionObject

        <DataMember(Name:="EmploymentDurationTypeId")> _
        Private m_EmploymentDurationTypeId As Integer
        ''' <summary>
        ''' Stays Nothing after the parameterless constructor, but loading from a row always leaves
        ''' a non-null string.
        ''' </summary>
        <DataMember(Name:="AcordCode")> _
        Private m_AcordCode As String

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
        ''' AcordCode is set before the id is read, so if the id conversion throws, the object is
        ''' left with its code filled and its id unchanged.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Checking the schema lets rows from queries without acord_code still load; a DBNull
            ' value also ends as an empty string, because DBNull.ToString returns String.Empty.
            If (dr.Table.Columns.Contains("acord_code")) Then
                AcordCode = dr("acord_code").ToString()
            Else
                AcordCode = String.Empty
            End If
            ' Unlike the code, the id column is required, and a DBNull there throws
            ' InvalidCastException.
            EmploymentDurationTypeId = CType(dr("employmentdurationtype_id"), Integer)
        End Sub


        Public Property EmploymentDurationTypeId() As Integer
            Get
                Return m_EmploymentDurationTypeId
            End Get
            Set(ByVal value As Integer)
                m_EmploymentDurationTypeId = value
            End Set
        End Property
        Public Property AcordCode() As String
            Get
                Return Me.m_AcordCode
            End Get
            Set(ByVal Value As String)
                Me.m_AcordCode = Value
            End Set
        End Property


    End Class

End Namespace
