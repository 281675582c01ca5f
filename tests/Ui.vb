<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's body on one thread of its own: Module1 keeps global state and My.Forms' default
''' instances belong to a thread. Each body starts from a fresh catalog with the main window loaded.
''' </summary>
Module Ui
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly worker As Threading.Thread = StartWorker()

    Private Function StartWorker() As Threading.Thread
        Dim thread As New Threading.Thread(Sub()
                                               For Each job As Action In work.GetConsumingEnumerable()
                                                   job()
                                               Next
                                           End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    ''' <summary>The program's forms, as its own code reaches them.</summary>
    Public ReadOnly Property Forms As Library_Catalog.My.MyProject.MyForms
        Get
            Return Library_Catalog.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The folder where the program keeps database.xml: the parent of the exe's folder.</summary>
    Public ReadOnly Property DataFolder As String
        Get
            Return Path.GetDirectoryName(Application.StartupPath)
        End Get
    End Property

    ''' <summary>database.xml as the program last wrote it.</summary>
    Public Function Saved() As DataSet
        Dim database As New DataSet
        database.ReadXml(Path.Combine(DataFolder, "database.xml"))
        Return database
    End Function

    Public Sub Run(ByVal body As Action)
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using done As New Threading.ManualResetEventSlim
            work.Add(Sub()
                         Try
                             Fresh()
                             body()
                         Catch ex As Exception
                             failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                         Finally
                             For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                 open.Dispose()
                             Next
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>An empty catalog in Italian, then the main window's Load, as at start.</summary>
    Private Sub Fresh()
        File.Delete(Path.Combine(DataFolder, "database.xml"))
        Dim images As String = Path.Combine(DataFolder, "images")
        If Directory.Exists(images) Then Directory.Delete(images, True)
        Module1.ds = New DataSet
        Module1.lang = New DataSet
        Forms.menuprincipale.Show()
    End Sub

    ''' <summary>
    ''' Runs an action while answering each modal window it opens (message boxes, file and folder
    ''' choosers) with that window's accept button, or its cancel button when cancel is set, having
    ''' typed fileName, when given, into a file chooser's name box. Returns the captions of those windows.
    ''' </summary>
    Public Function Answering(ByVal action As Action, Optional ByVal fileName As String = Nothing, Optional ByVal cancel As Boolean = False) As List(Of String)
        Dim answered As New List(Of String)
        Dim last As Form = Nothing
        Dim waited As Integer = 0
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       Dim top As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.AcceptButton IsNot Nothing)
                                       If top Is Nothing Then Return
                                       If top IsNot last Then
                                           answered.Add(top.Text)
                                           last = top
                                           waited = 0
                                           Return
                                       End If
                                       ' Clicked 0.4 s after it opens (Mono's file chooser may
                                       ' deadlock when closed while it draws thumbnails), then
                                       ' each second while it stays open.
                                       waited += 1
                                       If waited Mod 5 <> 2 Then Return
                                       If fileName IsNot Nothing Then
                                           Dim nameBox As ComboBox = Descendants(top).OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                           If nameBox IsNot Nothing Then nameBox.Text = fileName
                                       End If
                                       ' Clicked after this Tick returns, so that the timer also
                                       ' answers a window that the click opens.
                                       top.BeginInvoke(New Action(AddressOf If(cancel, top.CancelButton, top.AcceptButton).PerformClick))
                                   End Sub
            timer.Start()
            action()
        End Using
        Return answered
    End Function

    Private Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function
End Module

''' <summary>Raises a control's event the way a user's action does, through its protected On... method.</summary>
Module Events
    Public Sub Raise(ByVal target As Control, ByVal onMethod As String, ByVal e As EventArgs)
        Try
            target.GetType().GetMethod(onMethod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
        Catch ex As Reflection.TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub
End Module
