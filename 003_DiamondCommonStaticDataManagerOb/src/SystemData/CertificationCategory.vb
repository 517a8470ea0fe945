' Wraps one certification category row as a serializable object with the base fields plus an
' integer id read from certificationcategory_id.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class CertificationCategory
        Inherits GenericDescriptionSystemObject

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The id is assigned through the property, so loading also passes through SetFieldValue2.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CertificationCategoryId = dr("certificationcategory_id")
        End Sub

        <DataMember(Name:="CertificationCategoryId")> _
        Private m_CertificationCategoryId As Integer
        ''' <summary>
        ''' The certification category Id
        ''' </summary>
        Public Property CertificationCategoryId() As Integer
            Get
                Return m_CertificationCategoryId
            End Get
            Set(ByVal Value As Integer)
                ' Unlike the other setters in this document, this one passes the value to the base
                ' class's SetFieldValue2 along with the property name and True. Whatever that
                ' method does on a set therefore applies here.
                MyBase.SetFieldValue2(Of Integer)(m_CertificationCategoryId, Value, "CertificationCategoryId", True)
            End Set
        End Property



    End Class
End Namespace
