Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace IIXService.LoadIIXTransmissions
    ''' <summary>
    ''' Keys identifying the transmissions to load. Zero values are not sent, so a zero
    ''' PolicyImageNum or DriverNum arrives the same as one never set.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Instance Fields "

        ''' <summary>
        ''' The Name argument pins the element name, so renaming the field leaves the wire format
        ''' alone. A PolicyId of 0 is also dropped: PolicyId 0 with DriverNum 2 sends only
        ''' DriverNum.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        <DataMember(Name:="DriverNum", EmitDefaultValue:=False)>
        Private m_DriverNum As Integer
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Each property is a plain pass-through to its field with no validation, so negative
        ''' numbers are accepted and sent.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property
        Public Property DriverNum() As Integer
            Get
                Return m_DriverNum
            End Get
            Set(value As Integer)
                m_DriverNum = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Request is tied to the RequestData above through RequestBase(Of RequestData), and the
    ''' service must expect this wrapper string.
    ''' </summary>
    <MessageContract(WrapperName:="LoadIIXTransmissions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
