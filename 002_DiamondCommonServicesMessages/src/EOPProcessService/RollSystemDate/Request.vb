Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.EndOfPeriod

Namespace EOPProcessService.RollSystemDate
    ''' <summary>
    ''' Only the marked private field is serialized, so the public property can be renamed without
    ''' changing what goes on the wire.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Instance Fields "
        ''' <summary>
        ''' The PeriodType value 0 is omitted and arrives as 0, identical to a request that never
        ''' set it.
        ''' </summary>
        <DataMember(Name:="PeriodTypeId", EmitDefaultValue:=False)>
        Private m_PeriodTypeId As PeriodType
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Plain pass-through with no range check, so any PeriodType value is stored and sent as
        ''' is.
        ''' </summary>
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
    ''' WrapperName fixes the message body's wrapper element, so the service and its clients must
    ''' use the same string.
    ''' </summary>
    <MessageContract(WrapperName:="RollSystemDate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
