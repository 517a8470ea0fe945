' Returns a list of integer unit numbers.
Imports System.Runtime.Serialization

Namespace ClaimsService.GetUnitNumbersForClaim

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Fields "

    <DataMember(Name:="UnitNumbers", EmitDefaultValue:=False)>
    Private m_UnitNumbers As List(Of Integer)

#End Region 'Fields

    Public Sub New()

    End Sub

#Region " Properties "

    Public Property UnitNumbers() As List(Of Integer)
      Get
        ' The list is created on first read, so callers never get Nothing. Reading it before the
        ' message is written turns an omitted member into an empty list on the wire.
        If m_UnitNumbers Is Nothing Then m_UnitNumbers = New List(Of Integer)
        Return m_UnitNumbers
      End Get
      Set(ByVal Value As List(Of Integer))
        m_UnitNumbers = Value
      End Set
    End Property

#End Region 'Properties

  End Class

End Namespace
