' Pairs a mobile farm id with a coverage code id in a serializable version object. The field and
' property are named MobileFarmId, not MobileFarmTypeId. The constructors accept a DataRow or
' DataRowView for the base class, and the override reads the two integer columns.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MobileFarmType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MobileFarmId")> Private m_MobileFarmId As Integer
        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Reads mobilefarm_id and coveragecode_id through plain setters. A DBNull or missing
        ''' column in either one stops the load with an exception.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.MobileFarmId = CInt(dr("mobilefarm_id"))
            Me.CoverageCodeId = CInt(dr("coveragecode_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MobileFarmId() As Integer
            Get
                Return m_MobileFarmId
            End Get
            Set
                m_MobileFarmId = Value
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set
                m_CoverageCodeId = Value
            End Set
        End Property

#End Region


    End Class
End Namespace
