''' <summary>
''' Jobs 1, 2, 3, 4, 6 and 7 through the wizard's own forms (My.Forms' default instances).
''' </summary>
Public Class Passos
    Implements IDisposable

    ''' <summary>
    ''' Answers, with resposta, each message box that opens while acao runs, and gives back their texts.
    ''' </summary>
    Public Shared Function Responder(ByVal resposta As DialogResult, ByVal acao As Action) As List(Of String)
        Dim textos As New List(Of String)
        ' The Timer ticks through the UI message loop, which a modal box keeps pumping, so ticks
        ' run while acao is blocked in the box.
        Using relogio As New Timer With {.Interval = 100}
            AddHandler relogio.Tick, Sub()
                                         ' The list is copied first, because answering a box
                                         ' closes it and changes OpenForms.
                                         For Each caixa In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                                             textos.Add(CStr(caixa.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(caixa)))
                                             ' Setting DialogResult ends the box's modal loop, so
                                             ' acao resumes and sees resposta as the answer.
                                             caixa.DialogResult = resposta
                                         Next
                                     End Sub
            relogio.Start()
            ' acao runs on this thread, and the Using block stops the timer once acao returns.
            acao()
        End Using
        Return textos
    End Function

    ' Each test starts on new forms: My.Forms disposes a form set to Nothing and makes it again when asked.
    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.passo1 = Nothing
        Forms.passo2 = Nothing
        Forms.passo2a = Nothing
        Forms.passo3 = Nothing
        ' 0 is the value with no platform chosen, which passo3 reports as "Erro".
        os = 0
    End Sub

    <Fact>
    Public Sub Start_ProximoOpensPasso2InPasso1sPlace()
        Forms.passo1.Show()
        Forms.passo1.btnseguinte1.PerformClick()
        Assert.False(Forms.passo1.Visible)
        Assert.True(Forms.passo2.Visible)
        ' passo2 is opened at 1×1, so an equal size and location show that it took passo1's place.
        Assert.Equal(Forms.passo1.Location, Forms.passo2.Location)
        Assert.Equal(Forms.passo1.Size, Forms.passo2.Size)
    End Sub

    <Fact>
    Public Sub Detect_Passo2ShowsSystemAndBitsAndSetsOs()
        Forms.passo2.Show()
        ' The expected values are computed the same way, so the test holds on either system.
        Assert.Equal(New Microsoft.VisualBasic.Devices.ComputerInfo().OSFullName, Forms.passo2.lblOSName.Text)
        Assert.Equal(If(Environment.Is64BitOperatingSystem, 64, 32) & " bits", Forms.passo2.lblPlatform.Text)
        Assert.Equal(If(Environment.Is64BitOperatingSystem, 64, 32), os)
    End Sub

    <Fact>
    Public Sub ChooseByHand_ButtonSetsOsAndProximoKeepsIt()
        Forms.passo2.Show()
        Forms.passo2.btnoutrasopcoes.PerformClick()
        Assert.True(Forms.passo2a.Visible)
        Forms.passo2a.btn32bits.PerformClick()
        Assert.Equal(32, os)
        Assert.True(Forms.passo3.Visible)
        Assert.False(Forms.passo2a.Visible)
        ' Showing passo2a again and pressing btnseguinte2a must keep the 32 that was chosen by
        ' hand.
        Forms.passo2a.Show()
        Forms.passo2a.btnseguinte2a.PerformClick()
        Assert.Equal(32, os)
        Assert.True(Forms.passo3.Visible)
    End Sub

    <Fact>
    Public Sub Confirm_Passo3ShowsTheChosenPlatformElseErro()
        os = 32
        Forms.passo3.Show()
        ' The expected text has two spaces before 32.
        Assert.Contains("Plataforma de  32 bits", Forms.passo3.Label4.Text)
        Forms.passo3 = Nothing
        os = 0
        ' With os = 0, showing passo3 raises a single "Erro" box, and Label4 keeps its designer
        ' text.
        Assert.Equal({"Erro"}, Responder(DialogResult.OK, Sub() Forms.passo3.Show()))
        Assert.Equal("Texto de Configuração", Forms.passo3.Label4.Text)
    End Sub

    <Fact>
    Public Sub Back_AnteriorReturnsToThePreviousStep()
        Forms.passo1.Show()
        Forms.passo1.btnseguinte1.PerformClick()
        Forms.passo2.btnanterior2.PerformClick()
        Assert.True(Forms.passo1.Visible)
        Assert.False(Forms.passo2.Visible)
        Forms.passo1.btnseguinte1.PerformClick()
        Forms.passo2.btnoutrasopcoes.PerformClick()
        Forms.passo2a.btnanterior2a.PerformClick()
        Assert.True(Forms.passo2.Visible)
        Assert.False(Forms.passo2a.Visible)
    End Sub

    <Fact>
    Public Sub Cancel_NoKeepsTheWizardYesClosesIt()
        Dim passo1 = Forms.passo1
        passo1.Show()
        Assert.Equal({"Pretende sair do Assistente de Instalação?"}, Responder(DialogResult.No, Sub() passo1.btncancelar1.PerformClick()))
        ' Answering No leaves the wizard open.
        Assert.True(passo1.Visible)
        passo1.btnseguinte1.PerformClick()
        Dim passo2 = Forms.passo2
        passo2.btnoutrasopcoes.PerformClick()
        Dim passo2a = Forms.passo2a
        ' Answering Yes on passo2a's cancel disposes all three forms, including the hidden passo1
        ' and passo2.
        Assert.Equal({"Pretende sair do Assistente de Instalação?"}, Responder(DialogResult.Yes, Sub() passo2a.btncancelar2a.PerformClick()))
        Assert.True(passo1.IsDisposed)
        Assert.True(passo2.IsDisposed)
        Assert.True(passo2a.IsDisposed)
    End Sub

End Class
