' Defines the request and response messages for cancelling an assignment. The request carries an
' appraisal estimate object together with a policy id, a policy image number and a
' system-generated flag. The response returns an estimate and a Success flag. Both data classes
' register the estimate type with KnownType so that DataContractSerializer can resolve it. Their
' serialization callbacks are empty, so the field values are written and read exactly as they
' stand.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.XactwareCancelAssignment

    <DataContract()>
    <KnownType(GetType(XactwareAppraisalEstimate))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Elements "

        ''' <summary>
        ''' The serializer reads this field directly, not through the property, so the estimate is
        ''' sent only if it was assigned or if the lazy getter below has already created it.
        ''' </summary>
        <DataMember(Name:="XactwareAppraisalEstimate", EmitDefaultValue:=False)>
        Private m_XactwareAppraisalEstimate As XactwareAppraisalEstimate

        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer


#End Region

#Region " Data Element Accessors "

        Public Property XactwareAppraisalEstimate() As XactwareAppraisalEstimate
            Get
                ' Creates an empty estimate on first read, so callers can set its members without
                ' a Nothing check; as a side effect, merely reading the property makes a
                ' non-Nothing estimate go out with the request.
                If m_XactwareAppraisalEstimate Is Nothing Then m_XactwareAppraisalEstimate = New XactwareAppraisalEstimate()
                Return m_XactwareAppraisalEstimate
            End Get
            Set(ByVal value As XactwareAppraisalEstimate)
                m_XactwareAppraisalEstimate = value
            End Set
        End Property

        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property


#End Region

#Region " Serialization Methods "
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(XactwareAppraisalEstimate))>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Data Elements "
        <DataMember(Name:="XactwareAppraisalEstimate", EmitDefaultValue:=False)>
        Private m_XactwareAppraisalEstimate As XactwareAppraisalEstimate
        ''' <summary>
        ''' Success defaults to False, and False is not emitted, so a receiver sees False both when
        ''' failure was reported and when the field was never set.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region " Data Element Accessors "
        Public Property XactwareAppraisalEstimate() As XactwareAppraisalEstimate
            Get
                ' Unlike the request, this getter does no lazy creation, so the response estimate
                ' is Nothing when the service did not fill it in or the element was absent.
                Return m_XactwareAppraisalEstimate
            End Get
            Set(ByVal value As XactwareAppraisalEstimate)
                m_XactwareAppraisalEstimate = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property


#End Region

#Region " Serialization Methods "
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region
    End Class

    <MessageContract(WrapperName:="XactwareCancelAssignment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Names the response wrapper element; the body type is ResponseData through the generic base.
    ''' </summary>
    <MessageContract(WrapperName:="XactwareCancelAssignment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
