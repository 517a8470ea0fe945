Imports System.Runtime.Serialization

Namespace PolicyService.GetMiscellaneousCharges

#Region "Request"

	<DataContractAttribute()>
	Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing Image is not written to the message, and the receiver then sees it as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Image() As Common.Objects.Policy.Image
        ''' <summary>
        ''' The True default applies only to instances built with New. Deserialization skips
        ''' initializers, so a missing Save arrives as False, which matches a sender's False being
        ''' dropped.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Save() As Boolean = True

    End Class

#End Region

#Region "Response"

    <Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Name is set explicitly, so the wire element stays MiscCharges even if the field is
		''' renamed. A Nothing collection is omitted and arrives as Nothing rather than as an empty
		''' collection, so readers should test for Nothing.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="MiscCharges", EmitDefaultValue:=False)>
		Private m_MiscCharges As Common.Objects.InsCollection(Of Common.Objects.Policy.MiscCharge)
		Public Property MiscCharges() As Common.Objects.InsCollection(Of Common.Objects.Policy.MiscCharge)
			Get
				Return Me.m_MiscCharges
			End Get
			Set
				Me.m_MiscCharges = value
			End Set
		End Property

	End Class

#End Region

#Region "Request"

	''' <summary>
	''' The wrapper name ties this request to its operation's SOAP body element and must match what
	''' callers send.
	''' </summary>
	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="GetMiscellaneousCharges.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	''' <summary>
	''' Reply wrapper typed by ResponseData; its name must match what callers of the operation
	''' expect to receive.
	''' </summary>
	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="GetMiscellaneousCharges.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
