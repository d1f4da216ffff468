Imports System.Reflection
Imports Xunit.Sdk

' Every test starts after the finalizers of what the tests before it left behind have run.
<Assembly: BelriRia.Tests.FinalizersBetweenTests>

''' <summary>
''' Runs the finalizers of the windows the last test closed (Mono's Windows Forms leaves its
''' Graphics and fonts to them) before the next test draws. libgdiplus is not thread-safe: a
''' finalizer freeing a Graphics or font on the finalizer thread while the window thread measures
''' or draws text corrupts the heap and ends the test host ("double free or corruption").
''' </summary>
<AttributeUsage(AttributeTargets.Assembly)>
Public NotInheritable Class FinalizersBetweenTests
    Inherits BeforeAfterTestAttribute

    Public Overrides Sub Before(ByVal methodUnderTest As MethodInfo)
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
