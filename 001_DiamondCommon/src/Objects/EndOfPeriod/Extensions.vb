' Checks that a Configuration exists, has a name and carries a defined, non-zero period type,
' reporting the first problem found through the supplied DiamondValidation.
Namespace Objects.EndOfPeriod

    Public Module Extensions

#Region " Extensions "

        Public Function IsValid(ByVal instance As Global.Diamond.Common.Objects.EndOfPeriod.Configuration, ByVal [diamondValidation] As Global.Diamond.Common.Objects.DiamondValidation) As Boolean
            If instance Is Nothing Then
                ' diamondValidation is used without a null check, so callers must always pass an
                ' instance.
                diamondValidation.AddError("The configuration instance object reference is invalid.")
                Return False
            End If

            If instance.Name.SafeLength = 0 Then
                diamondValidation.AddError("The configuration name is required.")
                Return False
            End If
            ' Checks stop at the first failure, so at most one error is added. A value of 0 is
            ' rejected even if PeriodType defines it, and any undefined number cast to the enum
            ' fails IsDefined.
            If instance.PeriodTypeId = 0 OrElse Not [Enum].IsDefined(GetType(Global.Diamond.Common.Enums.EndOfPeriod.PeriodType), instance.PeriodTypeId) Then
                diamondValidation.AddError("The period type is required.")
                Return False
            End If

            Return True
        End Function

#End Region

    End Module

End Namespace
