' Defines the WCF request and response messages for loading validation of a policy image, which is
' identified by policy id and image number. The response adds no members beyond its base class.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace PolicyService.LoadValidation


<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    ''' <summary>
    ''' The wire name is PolicyImageNum, and a value of 0 is omitted because EmitDefaultValue is
    ''' off.
    ''' </summary>
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer


    Public Property PolicyId As Integer
        Get
            Return m_PolicyId
        End Get
        Set(value As Integer)
            m_PolicyId = value
        End Set
    End Property

    Public Property PolicyImageNum As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(value As Integer)
            m_PolicyImageNum = value
        End Set
    End Property

End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

End Class

<MessageContract(WrapperName:="LoadValidation.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="LoadValidation.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
