''' <summary>
''' Checks, through the copy's Probe page, that the Unity registrations resolve to their mapped
''' classes and that rerunning PostStart keeps the container.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub EveryRegistrationOfPostStartResolvesToItsClass()
        Dim registrations = App().Where(Function(pair) pair.Key.StartsWith("NORVIREX.")).ToList()
        Assert.Equal(66, registrations.Count)
        For Each registration In registrations
            Dim types = registration.Value.Split(" "c)
            Assert.Equal(types(0), types(1))
        Next
        Assert.Equal("True", App("PostStart=1")("SameContainer"))
    End Sub
End Class
