' Messages for saving a state holiday. The request carries the StateHoliday object and the
' response returns a Boolean named SaveStateHoliday. Both register StateHoliday as a known type.
Imports Diamond.Common.Objects.Administration
Namespace AdministrationService
Namespace SaveStateHoliday
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(StateHoliday))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Protected field bound by DataMember; a Nothing holiday is left out of the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="StateHoliday", EmitDefaultValue:=False)> Protected m_StateHoliday As StateHoliday

        Public Property StateHoliday As StateHoliday
            Get
                Return m_StateHoliday
            End Get
            Set(value As StateHoliday)
                m_StateHoliday = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(StateHoliday))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The result flag has the same name as the operation. A False result is not emitted, so
        ''' the receiver reads False whether it was set or absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SaveStateHoliday", EmitDefaultValue:=False)>
        Protected m_SaveStateHoliday As Boolean
        Public Property SaveStateHoliday As Boolean
            Get
                Return m_SaveStateHoliday
            End Get
            Set(value As Boolean)
                m_SaveStateHoliday = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveStateHoliday.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveStateHoliday.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
End Namespace
