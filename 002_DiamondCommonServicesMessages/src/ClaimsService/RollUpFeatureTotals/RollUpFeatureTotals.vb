' Defines the RollUpFeatureTotals message, whose request names a claim, claimant and feature by
' number and whose response reports a single Success flag. Request and Response wrap these data
' types in the shared message bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.RollUpFeatureTotals

	<DataContract()>
	Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue:=False drops ids equal to 0, so an explicit 0 and an id that was never
        ''' set both arrive as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Int32

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Int32

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Int32

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Int32)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum As Int32
            Get
                Return m_FeatureNum
            End Get
            Set(value As Int32)
                m_FeatureNum = value
            End Set
        End Property
    End Class

	<DataContract()>
	Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is not written; the receiver reads the missing element as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

  ''' <summary>
  ''' The Request Class for the Service.  It constains the Request and Response Data Object
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="RollUpFeatureTotals.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' The Response class for the <see cref="RollUpFeatureTotals.Request">RollUpFeatureTotals.Request</see>.  
  ''' This class has the ResponseData which has the details.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="RollUpFeatureTotals.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
