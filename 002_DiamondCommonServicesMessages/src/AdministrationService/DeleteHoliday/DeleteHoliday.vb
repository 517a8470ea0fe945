' Defines the messages for deleting a holiday, with the whole Holiday object passed in the
' request. The response adds no members beyond its base type.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects

Namespace AdministrationService.DeleteHoliday

    <DataContract()> _
    <KnownType(GetType(Holiday))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Protected, so derived request types can read the field directly; Nothing is omitted from
        ''' the message.
        ''' </summary>
        <DataMember(Name:="Holiday", EmitDefaultValue:=False)> _
        Protected m_Holiday As Holiday

        Public Property Holiday() As Holiday
            Get
                Return m_Holiday
            End Get
            Set(ByVal Value As Holiday)
                m_Holiday = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holiday is declared as a known type here even though this response holds no Holiday member.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Holiday))> _
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="DeleteHoliday.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteHoliday.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
