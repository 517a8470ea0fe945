' Holds one bank record from the EFTValidation table on the Diamond connection: a routing number
' together with the bank's name, street address, city and state, all as text. Each setter passes
' its field, the value and the property name to the base SetFieldValue2.
Option Strict On
Option Explicit On

Imports Diamond.Common.Attributes

Namespace Objects.Administration


#Region " Class EFTValidation "

    ''' <summary>
    ''' Unlike the suspense classes, this class has no DataLoader attribute, and it names
    ''' routing_number as the last DataTable argument. added_date is listed in DataFieldMissing, and
    ''' no field in this class maps it.
    ''' </summary>
    <Serializable()> _
    <System.CLSCompliant(True)> _
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Diamond", "EFTValidation", "", "routing_number")> _
      <DataFieldMissing("added_date")> _
    Public Class EFTValidation : Inherits InsTableObject

        ''' <summary>
        ''' Only calls the base constructor, so every string field is left at Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' These fields have no String.Empty initializers and there are no serialization hooks, so
        ''' unset fields are Nothing in memory and absent from serialized output. An empty string,
        ''' by contrast, is not the default and is written.
        ''' </summary>
        <DataField("bank_address")> _
        <System.Runtime.Serialization.DataMember(Name:="BankAddress", EmitDefaultValue:=False)> _
        Protected m_BankAddress As String

        <DataField("bank_city")> _
        <System.Runtime.Serialization.DataMember(Name:="BankCity", EmitDefaultValue:=False)> _
        Protected m_BankCity As String

        <DataField("bank_name")> _
        <System.Runtime.Serialization.DataMember(Name:="BankName", EmitDefaultValue:=False)> _
        Protected m_BankName As String

        <DataField("bank_state")> _
        <System.Runtime.Serialization.DataMember(Name:="BankState", EmitDefaultValue:=False)> _
        Protected m_BankState As String

        <DataField("routing_number")> _
        <System.Runtime.Serialization.DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)> _
        Protected m_RoutingNumber As String

        Public Property BankAddress As String
            Get
                Return m_BankAddress
            End Get
            Set(ByVal value As String)
                ' These setters call SetFieldValue2, not the SetFieldValue used by the suspense
                ' classes.
                MyBase.SetFieldValue2(Of String)(m_BankAddress, value, "BankAddress", True)
            End Set
        End Property

        Public Property BankCity As String
            Get
                Return m_BankCity
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue2(Of String)(m_BankCity, value, "BankCity", True)
            End Set
        End Property

        Public Property BankName As String
            Get
                Return m_BankName
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue2(Of String)(m_BankName, value, "BankName", True)
            End Set
        End Property

        Public Property BankState As String
            Get
                Return m_BankState
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue2(Of String)(m_BankState, value, "BankState", True)
            End Set
        End Property

        ''' <summary>
        ''' The routing number is held as text and never parsed as a number, so any leading zeros
        ''' are kept as given.
        ''' </summary>
        Public Property RoutingNumber As String
            Get
                Return m_RoutingNumber
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue2(Of String)(m_RoutingNumber, value, "RoutingNumber", True)
            End Set
        End Property

    End Class

#End Region

End Namespace
