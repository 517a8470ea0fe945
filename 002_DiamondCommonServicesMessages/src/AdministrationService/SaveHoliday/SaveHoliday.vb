' Defines the messages for saving a holiday: RequestData carries one Holiday inside Request, and
' ResponseData returns a Boolean result inside Response.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveHoliday

    <DataContract(), KnownType(GetType(Holiday))>
    Public Class RequestData : Inherits RequestDataBase

        ' saves holiday information

#Region " Data Members "

        ''' <summary>
        ''' Protected rather than Private, so derived classes can read or replace the holiday
        ''' directly; it is Nothing until set and is then omitted from the message.
        ''' </summary>
        <DataMember(Name:="Holiday", EmitDefaultValue:=False)>
        Protected m_Holiday As Holiday
#End Region

#Region " Properties "

        Public Property Holiday() As Holiday
            Get
                Return m_Holiday
            End Get
            Set(ByVal Value As Holiday)
                m_Holiday = Value
            End Set
        End Property

#End Region

    End Class

    <DataContract(), KnownType(GetType(Holiday))>
    Public Class ResponseData : Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' Serialized under the name SaveHoliday, the same as the property; False is not written
        ''' and reads back as False when absent.
        ''' </summary>
        <DataMember(Name:="SaveHoliday", EmitDefaultValue:=False)>
        Protected m_SaveHoliday As Boolean

#End Region

#Region " Properties "

        Public Property SaveHoliday() As Boolean
            Get
                Return m_SaveHoliday
            End Get
            Set(ByVal Value As Boolean)
                m_SaveHoliday = Value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The wrapper names here and on Response identify this operation's body element, so both ends
    ''' must use the same names.
    ''' </summary>
    <MessageContract(WrapperName:="SaveHoliday.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class
    <MessageContract(WrapperName:="SaveHoliday.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
