' Carries the three integer ids that tie a bill method version to its bill method and to a policy
' term version. Each setter passes through the base class's SetFieldValue with the property name.
' There are no serialization callbacks because no member is a string.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration

    ''' <summary>
    ''' The last DataTable argument names billmethodversion_id, the same column that the
    ''' BillMethodVersionId field maps to.
    ''' </summary>
    <Serializable, _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "BillMethodVersion", "", "billmethodversion_id")> _
    Public Class BillMethodVersion : Inherits InsObject

#Region "Members"

        ''' <summary>
        ''' Every integer member here has EmitDefaultValue False, so an unset id of 0 is left out of
        ''' the output and reads back as 0.
        ''' </summary>
        <DataField("billmethod_id"), DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
        Protected m_BillMethodId As Integer

        <DataField("billmethodversion_id"), DataMember(Name:="BillMethodVersionId", EmitDefaultValue:=False)> _
        Protected m_BillMethodVersionId As Integer

        <DataField("policytermversion_id"), DataMember(Name:="PolicyTermVersionId", EmitDefaultValue:=False)> _
        Protected m_PolicyTermVersionId As Integer         'ID of the policy term version

#End Region 'Members

#Region "Properties"

        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillMethodId, value, "BillMethodId")
            End Set
        End Property

        Public Property BillMethodVersionId() As Integer
            Get
                Return m_BillMethodVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BillMethodVersionId, value, "BillMethodVersionId")
            End Set
        End Property

        Public Property PolicyTermVersionId() As Integer
            Get
                Return m_PolicyTermVersionId
            End Get
            Set(ByVal value As Integer)
                ' The name "PolicyTermVersionId" is a plain string literal the compiler does not
                ' check, so renaming the property leaves this text unchanged unless it is edited
                ' by hand.
                SetFieldValue(m_PolicyTermVersionId, value, "PolicyTermVersionId")
            End Set
        End Property

#End Region 'Properties

    End Class 'BillMethodVersion

End Namespace
