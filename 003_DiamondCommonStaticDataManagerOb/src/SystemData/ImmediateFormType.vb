' Represents one immediate-form-type row. The constructors pass the row to the base class, and
' LoadObjectSpecificFromDataRow adds only the Integer immediateformtype_id.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports System.Data.SqlClient
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ImmediateFormType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The field is serialized under ImmediateFormTypeId. Because of the Serializable
        ''' attribute, binary formatters also copy every field, including this one.
        ''' </summary>
        <DataMember(Name:="ImmediateFormTypeId")> _
        Private m_ImmediateFormTypeId As Integer

        Public Sub New()
            MyBase.New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A DBNull id throws InvalidCastException, so rows fed to this type must carry a value
            ' in this column.
            ImmediateFormTypeId = dr("immediateformtype_id")
        End Sub

        Public Property ImmediateFormTypeId() As Integer
            Get
                Return m_ImmediateFormTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ImmediateFormTypeId = Value
            End Set
        End Property

    End Class

End Namespace
