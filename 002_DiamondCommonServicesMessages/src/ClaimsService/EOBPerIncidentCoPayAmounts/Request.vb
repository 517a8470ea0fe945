' Defines the message pair for one claims-service call that sends a claim control id and gets back
' a success flag with two decimal copay amounts. RequestData and ResponseData hold the values as
' data contract members. Request and Response wrap them through the generic RequestBase and
' ResponseBase, so the service exchanges them as message contracts. The caller fills RequestData
' and the service fills ResponseData; neither class computes anything.
Imports Diamond.Common.Objects.Claims.SpecialCoverage
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.EOBPerIncidentCoPayAmounts
	<System.Runtime.Serialization.DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' With EmitDefaultValue False, an id of 0 is left out of the message. The receiver then
		''' reads the integer default, also 0, so an unset id and an id of 0 look the same.
		''' </summary>
		<System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

    End Class

	<System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result sends no Success element at all; the client still reads False, because
        ''' that is the Boolean default.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal zero is omitted as well. A response with CopayLimit 0 and TotalAppliedCopay
        ''' 12.50 carries only the second amount, and the client reads 0 for the first.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CopayLimit", EmitDefaultValue:=False)> _
         Private m_CopayLimit As Decimal
        Public Property CopayLimit() As Decimal
            Get
                Return m_CopayLimit
            End Get
            Set(ByVal value As Decimal)
                m_CopayLimit = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="TotalAppliedCopay", EmitDefaultValue:=False)> _
         Private m_TotalAppliedCopay As Decimal
        Public Property TotalAppliedCopay() As Decimal
            Get
                Return m_TotalAppliedCopay
            End Get
            Set(ByVal value As Decimal)
                m_TotalAppliedCopay = value
            End Set
        End Property
    End Class

	''' <summary>
	''' The wrapper name sets the element around the message body, so it must match on both ends;
	''' RequestData travels inside it through RequestBase.
	''' </summary>
	<System.ServiceModel.MessageContract(WrapperName:="EOBPerIncidentCoPayAmounts.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

    ' -------------------------------------------------------------------------------------------------------
    ' Response
    ' -------------------------------------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="EOBPerIncidentCoPayAmounts.Response")> _
		Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
