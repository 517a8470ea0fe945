' Messages for deleting a state holiday. The request carries the whole StateHoliday object, and
' the response payload carries nothing beyond ResponseDataBase.
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService
Namespace DeleteStateHoliday
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(StateHoliday))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The field is Protected rather than Private, so derived request types can reach it. The
        ''' DataMember attribute makes the serializer use this field, and a Nothing value leaves the
        ''' element out.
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
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteStateHoliday.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteStateHoliday.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
End Namespace
