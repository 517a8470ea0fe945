' Wraps one row of education type data as a serializable versioned object that holds an integer id
' beside whatever GenericVersionObject keeps.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EducationType
        Inherits GenericVersionObject

        ''' <summary>
        ''' DataMemberAttribute is the same attribute as DataMember, so this field serializes as
        ''' EducationTypeId like the other types.
        ''' </summary>
        <DataMemberAttribute(Name:="EducationTypeId")> _
        Private m_EducationTypeId As Integer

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
        ''' CType converts whatever the column holds, so a boxed Short 3 or the string "3" both give
        ''' 3, but DBNull throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.EducationTypeId = CType(dr("educationtype_id"), Integer)
        End Sub


        Public Property EducationTypeId() As Integer
            Get
                Return m_EducationTypeId
            End Get
            Set(ByVal value As Integer)
                m_EducationTypeId = value
            End Set
        End Property

    End Class
End Namespace
