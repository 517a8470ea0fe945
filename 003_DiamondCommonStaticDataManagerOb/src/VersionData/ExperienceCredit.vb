' Holds an experience credit entry as a serializable versioned object whose own state is a single
' integer id loaded from the experiencecredit_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExperienceCredit
        Inherits GenericVersionObject

        ''' <summary>
        ''' Keeps the Integer default 0 until loaded, and the setter accepts any value without
        ''' checking.
        ''' </summary>
        <DataMember(Name:="ExperienceCreditId")> _
        Private m_ExperienceCreditId As Integer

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
        ''' The experiencecredit_id column is required; a Long value beyond Integer range throws
        ''' OverflowException in the CType conversion.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExperienceCreditId = CType(dr("experiencecredit_id"), Integer)
        End Sub


        Public Property ExperienceCreditId() As Integer
            Get
                Return m_ExperienceCreditId
            End Get
            Set(ByVal value As Integer)
                m_ExperienceCreditId = value
            End Set
        End Property

    End Class

End Namespace
