' Maps one act loss condition code row to an integer id, a one-byte code and the dscr column, on
' top of GenericDescriptionSystemObject. The constructors forward the row to the base, and
' LoadObjectSpecificFromDataRow writes the fields directly.
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ActLossConditionCode
        Inherits GenericDescriptionSystemObject

#Region "   Private Variables"
        <DataMember(Name:="ActLossConditionCodeId")> Private m_ActLossConditionCodeId As Int32
        ''' <summary>
        ''' A Byte holds 0 to 255. The serialized member name is lower-case code, unlike the
        ''' capitalised names of the other members.
        ''' </summary>
        <DataMember(Name:="code")> Private m_Code As Byte
#End Region

#Region "   Constructors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region "   Private/Protected Methods"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            m_ActLossConditionCodeId = dr("actlossconditioncode_id")
            aux = dr("dscr")
            ' Implicit conversion to Byte: a code of 200 loads as 200, while 300 or a negative
            ' value throws OverflowException and a DBNull throws InvalidCastException.
            m_Code = dr("code")
        End Sub
#End Region

#Region "   Public Properites"
        Public Property ActLossConditionCodeId() As Int32
            Get
                Return m_ActLossConditionCodeId
            End Get
            Set(ByVal value As Int32)
                m_ActLossConditionCodeId = value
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

#End Region

    End Class

End Namespace
