' Defines the LoadInsured messages. The request carries a policy id and a claim control id, and
' the response holds two ClaimControlInsured objects. The response fields are data members, but
' their properties are read-only. The serializer therefore fills the fields on receipt, while
' callers can only read the objects and change their contents. Each getter creates an empty object
' on first read when its field is Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadInsured

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
		Private m_PolicyId As Integer

		''' <summary>
		''' Policy Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property PolicyId() As Integer
			Get
				Return Me.m_PolicyId
			End Get
			Set(ByVal value As Integer)
				Me.m_PolicyId = value
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
		Private m_ClaimControlId As Integer

		''' <summary>
		''' Claim Control Id 
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimControlId() As Integer
			Get
				Return Me.m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				Me.m_ClaimControlId = value
			End Set
		End Property
	End Class

	<DataContract()>
    <KnownType(GetType(Claims.ClaimControlInsured.ClaimControlInsured))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer works on the field, not the property, so deserialization sets it even
        ''' though ClaimInsured1 has no setter. A field left as Nothing is omitted.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimInsured1")>
        Private m_ClaimInsured1 As Claims.ClaimControlInsured.ClaimControlInsured


        <DataMember(EmitDefaultValue:=False, Name:="ClaimInsured2")>
        Private m_ClaimInsured2 As Claims.ClaimControlInsured.ClaimControlInsured

        ''' <summary>
        ''' Claim Insured 1
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public ReadOnly Property ClaimInsured1() As Claims.ClaimControlInsured.ClaimControlInsured
            Get
                ' Because of this lazy creation the getter never returns Nothing. If it is read on
                ' the sending side before serialization, an empty ClaimControlInsured is written
                ' where the member would otherwise be omitted.
                If m_ClaimInsured1 Is Nothing Then
                    m_ClaimInsured1 = New Claims.ClaimControlInsured.ClaimControlInsured()
                End If
                Return Me.m_ClaimInsured1
            End Get
        End Property

        ''' <summary>
        ''' Claim Insured 2
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public ReadOnly Property ClaimInsured2() As Claims.ClaimControlInsured.ClaimControlInsured
            Get
                ' The same rule applies as for ClaimInsured1: the first read of a missing second
                ' insured creates an empty object and keeps it in the field.
                If m_ClaimInsured2 Is Nothing Then
                    m_ClaimInsured2 = New Claims.ClaimControlInsured.ClaimControlInsured()
                End If
                Return Me.m_ClaimInsured2
            End Get
        End Property


    End Class

    <MessageContract(WrapperName:="LoadInsured.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadInsured.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
