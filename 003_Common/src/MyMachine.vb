''' <summary>
''' This machine's id for the old licence (LicBizcls): the same id clsFeatures.GetComputerID gives,
''' worked out once, when first asked for.
''' </summary>
Public Class MyMachine
    Public Shared ReadOnly MyMachineInfo As New Lazy(Of String)(Function() CStr(clsFeatures.GetComputerID()))
End Class
