' Sends one policy image's PrintingControl object to the printing service to be saved, and returns
' only a success flag. Request and Response wrap RequestData and ResponseData under named message
' contracts. Neither data class has serialization callbacks, so values cross the wire as set, and
' any member at its default is left out.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PrintingService.SavePrintControl

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' A Nothing PrintingControl is left out of the payload, so the receiver sees Nothing when
        ''' none was set.
        ''' </summary>
        <DataMember(Name:="PrintingControl", EmitDefaultValue:=False)>
        Private m_PrintingControl As Diamond.Common.Objects.Policy.PrintingControl

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property PrintingControl As Diamond.Common.Objects.Policy.PrintingControl
            Get
                Return m_PrintingControl
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.PrintingControl)
                m_PrintingControl = value
            End Set
        End Property

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, so a reply with no Success element is indistinguishable from one
        ''' reporting False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name SavePrintControl.Request identifies this message on the wire.
    ''' </summary>
    <MessageContract(WrapperName:="SavePrintControl.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="SavePrintControl.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
