' Holds an excepted cause of loss type as a serializable versioned object whose own state is one
' integer id loaded from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExceptedCauseOfLossType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized under ExceptedCauseOfLossTypeId; the property has no DataMember, so the value
        ''' is written once.
        ''' </summary>
        <DataMember(Name:="ExceptedCauseOfLossTypeId")> _
        Private m_ExceptedCauseOfLossTypeId As Integer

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
        ''' The exceptedcauseoflosstype_id column must be present and numeric; a value of 3.5 is
        ''' rounded to even by CType, giving 4.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExceptedCauseOfLossTypeId = CType(dr("exceptedcauseoflosstype_id"), Integer)
        End Sub


        Public Property ExceptedCauseOfLossTypeId() As Integer
            Get
                Return m_ExceptedCauseOfLossTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExceptedCauseOfLossTypeId = value
            End Set
        End Property


    End Class

End Namespace
