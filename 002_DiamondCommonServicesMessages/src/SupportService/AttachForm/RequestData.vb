' Request payload naming a policy, its image number and a form number for the attach form call;
' the properties read and write the fields directly.
Imports System.Runtime.Serialization

Namespace SupportService.AttachForm
    ''' <summary>
    ''' The request object used for AttachForm.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' Zero ids and image numbers are omitted from the message.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Private m_PolicyId As Integer

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Private m_PolicyImageNum As Integer

    ''' <summary>
    ''' Has no serialization callbacks, so Nothing is omitted from the message and reads back as
    ''' Nothing.
    ''' </summary>
    <DataMember(Name:="FormNumber", EmitDefaultValue:=False)> _
    Private m_FormNumber As String

#End Region

#Region " Properties "


	  Public Property PolicyId() As Integer
	  Get
		Return Me.m_PolicyId
	  End Get
	  Set(ByVal value As Integer)
		Me.m_PolicyId = value
	  End Set
	End Property

    Public Property PolicyImageNum() As Integer
      Get
        Return Me.m_PolicyImageNum
      End Get
      Set(ByVal value As Integer)
        Me.m_PolicyImageNum = value
      End Set
    End Property

    Public Property FormNumber() As String
      Get
        Return Me.m_FormNumber
      End Get
      Set(ByVal value As String)
        Me.m_FormNumber = value
      End Set
	End Property

#End Region

	End Class

End Namespace
