' Holds one ICC mitigation-type row as a data-contract object. The row goes to the base class
' through the constructors, and LoadObjectSpecificFromDataRow adds the Integer id and sets
' Description from dscr.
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
    Public Class ICCMitigationType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The Name given here is the member name clients see, and it matches the property name.
        ''' </summary>
        <DataMember(Name:="ICCMitigationTypeId")> _
        Private m_ICCMitigationTypeId As Integer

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
            ' The Integer conversion throws InvalidCastException on DBNull and OverflowException
            ' past 2,147,483,647.
            ICCMitigationTypeId = dr("ICCMitigationType_id")
            ' Description comes straight from dscr without ToString.
            Description = dr("dscr")
        End Sub

        Public Property ICCMitigationTypeId() As Integer
            Get
                Return m_ICCMitigationTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ICCMitigationTypeId = Value
            End Set
        End Property

    End Class

End Namespace
