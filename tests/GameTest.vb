<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test in a new working folder, as the game keeps Lives.txt, Skip.txt and MoreTime.txt
''' there, and disposes every screen the test opened.
''' </summary>
Public MustInherit Class GameTest
    Implements IDisposable

    Private ReadOnly startFolder As String = Environment.CurrentDirectory
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
    End Sub

    ''' <summary>The game's own default instances (My.Forms), through which the screens open each other.</summary>
    Friend Shared ReadOnly Property Game As IQ_Integrated.My.MyProject.MyForms
        Get
            Return IQ_Integrated.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The one visible screen of type T; fails if there is none.</summary>
    Protected Shared Function Showing(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single(Function(f) f.Visible)
    End Function

    Protected Shared Function IsShowing(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible)
    End Function

    ''' <summary>Raises an event the way Windows Forms does, through the protected On... method.</summary>
    Protected Shared Sub Raise(target As Object, eventName As String)
        Dim method = target.GetType().GetMethod("On" & eventName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing)
        method.Invoke(target, {EventArgs.Empty})
    End Sub

    Protected Shared Sub WriteCounts(skips As Integer, moreTime As Integer, lives As Integer)
        File.WriteAllText("Skip.txt", skips & Environment.NewLine)
        File.WriteAllText("MoreTime.txt", moreTime & Environment.NewLine)
        File.WriteAllText("Lives.txt", lives & Environment.NewLine)
    End Sub

    ''' <summary>Skip.txt, MoreTime.txt and Lives.txt as "skips moreTime lives".</summary>
    Protected Shared Function Counts() As String
        Return String.Join(" ", {"Skip.txt", "MoreTime.txt", "Lives.txt"}.Select(Function(name) File.ReadAllText(name).Trim()))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each screen In Application.OpenForms.Cast(Of Form)().ToList()
            screen.Dispose()
        Next
        Environment.CurrentDirectory = startFolder
        Directory.Delete(Folder, True)
    End Sub
End Class
