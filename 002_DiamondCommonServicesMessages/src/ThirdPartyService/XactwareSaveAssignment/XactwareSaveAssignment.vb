Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.XactwareSaveAssignment

    ''' <summary>
    ''' Request to save an appraisal assignment.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(XactwareAppraisalEstimate))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Elements "

        ''' <summary>
        ''' The Name argument fixes the element name on the wire, so renaming the private field does
        ''' not change the contract. EmitDefaultValue False leaves the element out while the field
        ''' is Nothing.
        ''' </summary>
        <DataMember(Name:="XactwareAppraisalEstimate", EmitDefaultValue:=False)>
        Private m_XactwareAppraisalEstimate As XactwareAppraisalEstimate

#End Region

#Region " Data Element Accessors "

        ''' <summary>
        ''' Never returns Nothing. Even reading it creates an empty estimate, which is then sent.
        ''' </summary>
        Public Property XactwareAppraisalEstimate() As XactwareAppraisalEstimate
            Get
                ' The test is on the field, not the property. A check made through the property
                ' can never see Nothing, so only the field shows whether an estimate was supplied.
                If m_XactwareAppraisalEstimate Is Nothing Then m_XactwareAppraisalEstimate = New XactwareAppraisalEstimate()
                Return m_XactwareAppraisalEstimate
            End Get
            Set(ByVal value As XactwareAppraisalEstimate)
                ' Assigning Nothing is allowed and makes the element be omitted, unless the getter
                ' is read again before the request is serialized.
                m_XactwareAppraisalEstimate = value
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' The serialization callbacks are empty. DataContractSerializer calls them on this
        ''' instance before writing, after writing and after reading, so they are where fields would
        ''' be adjusted at those points.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        ''' <summary>
        ''' Runs after the instance has been written out.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        ''' <summary>
        ''' After deserialization the field is left as received. It stays Nothing when the element
        ''' was absent, until something reads the getter.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Response returning the saved estimate.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(XactwareAppraisalEstimate))>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region " Data Elements "
        ''' <summary>
        ''' This is the same wire name as the request field, so both messages carry the estimate
        ''' under one element name. It is omitted when Nothing.
        ''' </summary>
        <DataMember(Name:="XactwareAppraisalEstimate", EmitDefaultValue:=False)>
        Private m_XactwareAppraisalEstimate As XactwareAppraisalEstimate
#End Region

#Region " Data Element Accessors "
        ''' <summary>
        ''' Returns Nothing when no estimate came back. This getter does not create one.
        ''' </summary>
        Public Property XactwareAppraisalEstimate() As XactwareAppraisalEstimate
            Get
                ' Unlike the request getter, there is no lazy creation here, so callers must test
                ' the result for Nothing before using it.
                Return m_XactwareAppraisalEstimate
            End Get
            Set(ByVal value As XactwareAppraisalEstimate)
                ' A service can leave this unset, and the response then carries no estimate
                ' element.
                m_XactwareAppraisalEstimate = value
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Empty hook, called before the response is written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        ''' <summary>
        ''' Empty, so a response without the element keeps Nothing in the field.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

    ''' <summary>
    ''' The wrapper name is the SOAP element name and must match on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="XactwareSaveAssignment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Names the reply's SOAP wrapper element, paired with XactwareSaveAssignment.Request and
    ''' following the same naming scheme.
    ''' </summary>
    <MessageContract(WrapperName:="XactwareSaveAssignment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
