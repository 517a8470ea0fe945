' Carries one hazard-description-type row as a data-contract object. The constructors hand the
' row, or a view's underlying row, to the base class, and LoadObjectSpecificFromDataRow fills the
' Byte id and the text code.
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
    Public Class HazardDescriptionType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Only the private fields carry DataMember, so the contract uses the Name values given
        ''' here and the public properties add nothing to the wire. Renaming a field is invisible to
        ''' clients, but changing a Name is not.
        ''' </summary>
        <DataMember(Name:="HazardDescriptionTypeId")> _
        Private m_HazardDescriptionTypeId As Byte

        <DataMember(Name:="code")> _
        Private m_code As String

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
            HazardDescriptionTypeId = dr("hazarddescriptiontype_id")
            ' ToString turns a DBNull code into an empty string, so a missing code does not fail
            ' the load.
            Code = dr("code").ToString()
        End Sub

        Public Property HazardDescriptionTypeId() As Byte
            Get
                Return m_HazardDescriptionTypeId
            End Get
            Set(ByVal Value As Byte)
                m_HazardDescriptionTypeId = Value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_code
            End Get
            Set(ByVal Value As String)
                m_code = Value
            End Set
        End Property

    End Class
End Namespace
