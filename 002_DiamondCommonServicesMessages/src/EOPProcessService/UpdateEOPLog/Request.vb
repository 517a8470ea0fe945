' Defines the request for updating the end-of-period log: RequestData carries only a PeriodTypeId,
' which is omitted when it holds the enum's zero value, and Request wraps it.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.EndOfPeriod

Namespace EOPProcessService.UpdateEOPLog
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Instance Fields "
        <DataMember(Name:="PeriodTypeId", EmitDefaultValue:=False)>
        Private m_PeriodTypeId As PeriodType
#End Region

#Region " Public Properties "
        Public Property PeriodTypeId() As PeriodType
            Get
                Return m_PeriodTypeId
            End Get
            Set(ByVal value As PeriodType)
                m_PeriodTypeId = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' The wrapper element is named UpdateEOP.Request, and client and service must both use exactly
    ''' that name.
    ''' </summary>
    <MessageContract(WrapperName:="UpdateEOP.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
