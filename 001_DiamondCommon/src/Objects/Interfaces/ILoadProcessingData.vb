' Context for load processing: a read-only image with its policy id, image number and version, and
' a validation object. Only the package part number and the static data configuration level are
' writable.
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Policy

Namespace Objects.Interfaces
    Public Interface ILoadProcessingData

        ReadOnly Property Image As ReadOnlyImage

        ReadOnly Property PolicyId As Integer

        ReadOnly Property PolicyImageNum As Integer

        ReadOnly Property DiamondValidation As DiamondValidation

        Property PackagePartNum As Integer

        ReadOnly Property VersionId As Integer

        Property StaticDataConfigurationLevelId As StaticDataConfigurationLevel

    End Interface
End Namespace
