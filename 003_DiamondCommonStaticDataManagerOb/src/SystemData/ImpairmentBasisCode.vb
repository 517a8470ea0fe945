' Maps one impairment-basis row to a data-contract object with an Integer id and a numeric code.
' Unlike most sibling types, its override writes the backing fields directly and also copies dscr
' into aux.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ImpairmentBasisCode
        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ImpairmentBasisCodeId")> _
        Private m_ImpairmentBasisCodeId As Integer

        ''' <summary>
        ''' The code is held as a Byte, so only values 0 through 255 fit. It is serialized under
        ''' lowercase code.
        ''' </summary>
        <DataMember(Name:="code")> _
        Private m_Code As Byte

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
            ' Writing the field skips the setter. The setter has no extra logic, so the result is
            ' the same as assigning through the property.
            m_ImpairmentBasisCodeId = dr("impairmentbasiscode_id")
            aux = dr("dscr")
            ' Under VB conversion a text code of "7" becomes 7, while "A" throws
            ' InvalidCastException and 256 throws OverflowException.
            m_Code = dr("code")
        End Sub

        Public Property ImpairmentBasisCodeId() As Integer
            Get
                Return m_ImpairmentBasisCodeId
            End Get
            Set(ByVal value As Integer)
                m_ImpairmentBasisCodeId = value
            End Set
        End Property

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
