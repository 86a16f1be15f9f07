Imports System.Threading
Imports EASY_PAGES_DOWNLOADER.My
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test on a thread of its own, so that it meets the program's windows (My.Forms, one set a
''' thread) as a fresh start does.
''' </summary>
Module Program

    Public Sub Run(ByVal body As Action(Of MyProject.MyForms))
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body(MyProject.Forms)
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>
    ''' Runs body on the calling thread, closing each message box that it shows, and gives how many
    ''' there were.
    ''' </summary>
    Public Function Boxes(ByVal body As Action) As Integer
        Dim seen As New List(Of Windows.Forms.Form)
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each w As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().ToArray()
                                   If w.Modal And Not seen.Contains(w) Then seen.Add(w) : w.Close()
                               Next
                           End Sub
        t.Start()
        body()
        t.Dispose()
        Return seen.Count
    End Function
End Module
