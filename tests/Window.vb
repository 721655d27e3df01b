''' <summary>
''' The main form, opened as the program opens it, with a timer that closes every dialog that the
''' user's steps raise and keeps the dialogs' titles in the order they appeared.
''' </summary>
Friend NotInheritable Class Window
    Implements IDisposable

    Friend ReadOnly Form As New TemplateMassCalc1()
    Friend ReadOnly Titles As New List(Of String)
    Private ReadOnly closer As New Timer With {.Interval = 100}

    Friend Sub New()
        AddHandler closer.Tick, AddressOf CloseDialogs
        closer.Start()
        Form.Show()
        Application.DoEvents()
    End Sub

    Private Sub CloseDialogs(sender As Object, e As EventArgs)
        For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Form).ToList()
            Titles.Add(dialog.Text)
            dialog.Close()
        Next
    End Sub

    ''' <summary>Types the sequence and presses --Find Mass--.</summary>
    Friend Sub FindMass(sequence As String)
        Form.txbSequence.Text = sequence
        Form.btnFindMass.PerformClick()
    End Sub

    ''' <summary>The mass box as a number.</summary>
    Friend ReadOnly Property Mass As Double
        Get
            Return Double.Parse(Form.txbMass.Text)
        End Get
    End Property

    ''' <summary>Checks a counted modification and types its count.</summary>
    Friend Shared Sub Count(modification As CheckBox, box As TextBox, value As String)
        modification.Checked = True
        box.Text = value
    End Sub

    ''' <summary>Opens the form, chooses monoisotopic mass, lets setOptions set the form and presses Find Mass.</summary>
    Friend Shared Function Monoisotopic(sequence As String, setOptions As Action(Of TemplateMassCalc1)) As Window
        Dim w As New Window()
        w.Form.RdbMonoisotopicMass.Checked = True
        setOptions(w.Form)
        w.FindMass(sequence)
        Return w
    End Function

    ''' <summary>The monoisotopic mass that Find Mass shows once setOptions has set the form.</summary>
    Friend Shared Function MonoisotopicMass(sequence As String, setOptions As Action(Of TemplateMassCalc1)) As Double
        Using w = Monoisotopic(sequence, setOptions)
            Assert.Empty(w.Titles)
            Return w.Mass
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        Form.Close()
        Form.Dispose()
    End Sub

End Class
