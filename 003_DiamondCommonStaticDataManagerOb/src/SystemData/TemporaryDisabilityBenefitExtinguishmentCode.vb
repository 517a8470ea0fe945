' Holds one temporary disability benefit extinguishment code row as a serializable object, with an
' integer id and a one-byte code on top of the description base. The override writes the backing
' fields directly rather than going through the properties.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TemporaryDisabilityBenefitExtinguishmentCode
        Inherits GenericDescriptionSystemObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            m_TemporaryDisabilityBenefitExtinguishmentCodeId = CType(dr("temporarydisabilitybenefitextinguishmentcode_id"), Integer)
            aux = CType(dr("dscr"), String)
            ' CType to Byte narrows the column value, so anything outside 0 to 255, for example
            ' 300, throws OverflowException, and DBNull throws InvalidCastException.
            m_Code = CType(dr("code"), Byte)
        End Sub

        <DataMember(Name:="TemporaryDisabilityBenefitExtinguishmentCodeId")> Private m_TemporaryDisabilityBenefitExtinguishmentCodeId As Integer
        Public Property TemporaryDisabilityBenefitExtinguishmentCodeId() As Integer
            Get
                Return m_TemporaryDisabilityBenefitExtinguishmentCodeId
            End Get
            Set(ByVal value As Integer)
                m_TemporaryDisabilityBenefitExtinguishmentCodeId = value
            End Set
        End Property

        ''' <summary>
        ''' The serialized element is named lowercase code, so data contract consumers must match
        ''' that exact name.
        ''' </summary>
        <DataMember(Name:="code")> Private m_Code As Byte
        Public Property Code() As Byte
            Get
                Return m_Code
            End Get
            Set(ByVal value As Byte)
                m_Code = value
            End Set
        End Property

    End Class
End Namespace
