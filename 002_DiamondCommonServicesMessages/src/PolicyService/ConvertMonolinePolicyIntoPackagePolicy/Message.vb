Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.ConvertMonolinePolicyIntoPackagePolicy

#Region " Message Data "

    ''' <summary>
    ''' Data contract for the ConvertMonolinePolicyIntoPackagePolicy request
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Unique Id for a policy.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property PolicyId As Integer

        ''' <summary>
        ''' The Image number for a specific policy.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ImageNumber As Integer

    End Class

    ''' <summary>
    ''' Data contract for the ConvertMonolinePolicyIntoPackagePolicy response
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' ConvertMonolinePolicyIntoPackagePolicy holds the converted image.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Image As Image

    End Class

#End Region

#Region " Request / Response "

    ''' <summary>
    ''' Request message for ConvertMonolinePolicyIntoPackagePolicy 
    ''' </summary>
    <MessageContract(WrapperName:="ConvertMonolinePolicyIntoPackagePolicy.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response message for ConvertMonolinePolicyIntoPackagePolicy 
    ''' </summary>
    <MessageContract(WrapperName:="ConvertMonolinePolicyIntoPackagePolicy.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region
End Namespace
