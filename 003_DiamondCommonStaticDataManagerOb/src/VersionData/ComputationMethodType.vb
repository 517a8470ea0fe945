' Represents one computation method type row as a serializable version object holding just its id.
' The load override copies that id from computationmethodtype_id once a constructor has passed the
' row to GenericVersionObject.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class ComputationMethodType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        ''' <summary>
        ''' The private field is the data member, so the serializer writes it directly under
        ''' ComputationMethodTypeId.
        ''' </summary>
        <DataMember(Name:="ComputationMethodTypeId")> _
        Private m_ComputationMethodTypeId As Integer
#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull id throws InvalidCastException, and a missing column throws
            ' ArgumentException.
            ComputationMethodTypeId = dr("computationmethodtype_id")
        End Sub

        ''' <summary>
        ''' Value of the ComputationMethodTypeId
        ''' </summary>
        Public Property ComputationMethodTypeId() As Integer
            Get
                Return m_ComputationMethodTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ComputationMethodTypeId = Value
            End Set
        End Property
    End Class
End Namespace
