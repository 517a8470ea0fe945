' Request and reply for setting the delay-print flag of a policy image. The request names the
' image by policy id and image number and carries the new flag value; the reply returns only a
' success flag. Each serialized member is a private field exposed through a pass-through property,
' so the wire names come from the Name arguments rather than the field names.
Namespace PolicyService.ChangeDelayPrintFlag
    <System.ServiceModel.MessageContract(WrapperName:="ChangeDelayPrintFlag.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A zero id or image number is left out of the message and reads back as zero, so the
        ''' receiver cannot tell zero from absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PolicyId")> _
        Private m_PolicyId As Integer

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")> _
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' Setting the flag to False sends no element at all; the receiver's field keeps its
        ''' default of False, so turning the flag off still arrives as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="DelayPrint")> _
        Private m_DelayPrint As Boolean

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

        Public Property DelayPrint() As Boolean
            Get
                Return m_DelayPrint
            End Get
            Set(ByVal value As Boolean)
                m_DelayPrint = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ChangeDelayPrintFlag.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Success")> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class
End Namespace
