' Represents one higher-density-type row with a Byte id and a code. The
' LoadObjectSpecificFromDataRow override copies both from the row once the constructor has given
' the row to the base class.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class HigherDensityType : Inherits GenericDescriptionSystemObject
        <DataMember(Name:="HigherDensityTypeId")> _
        Private m_HigherDensityTypeId As Byte

        <DataMember(Name:="code")> _
        Private m_code As String

        Public Sub New()
            MyBase.New()

        End Sub

        ''' <summary>
        ''' A DataRowView is reduced to its Row, so loading from a view and loading from the row
        ''' give the same values. A Nothing view throws NullReferenceException before the base
        ''' constructor runs.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Ids above 255 throw OverflowException in the implicit Byte conversion, and a DBNull
            ' throws InvalidCastException.
            HigherDensityTypeId = dr("higherdensitytype_id")
            Code = dr("code").ToString()
        End Sub

        Public Property HigherDensityTypeId() As Byte
            Get
                Return m_HigherDensityTypeId
            End Get
            Set(ByVal Value As Byte)
                m_HigherDensityTypeId = Value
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
