''' <summary>
''' A message dialog form whose text, button captions and buttons are set up as it loads. The caller
''' sets the text, or a language-table key for it, and the focused button, then puts a numeric
''' message kind in Tag before showing the form. The Load handler first translates the text and
''' captions from PristupBazi.dtJezik, then shows one confirm button or a Yes and No pair. Each
''' button closes the form with Yes or No as its DialogResult, so the caller reads the answer from
''' ShowDialog.
''' </summary>
Public Class Poruka

#Region "Deklaracije Konstanti"

#End Region

#Region "Deklaracije Promenljivih"
    ''' <summary>
    ''' Zero focuses btnDa in a question; any other value focuses btnNe.
    ''' </summary>
    Private intBrojDugmeta As Integer
    Private intVrstaPoruke As Integer
    Private strTekstPoruke As String
    ''' <summary>
    ''' Row key into the language table; zero keeps strTekstPoruke as the caller set it.
    ''' </summary>
    Private intTekstPorukeLokalizacija As Integer
    ''' <summary>
    ''' These stay empty unless a translation row is found, and Load then falls back to built-in
    ''' captions.
    ''' </summary>
    Private strOkLokalizacija As String
    Private strDaLokalizacija As String
    Private strNeLokalizacija As String
#End Region

#Region "Deklaracije Objekata"

#End Region

#Region "Properties"
    Public WriteOnly Property PodrazumevanoDugme As Integer
        Set(ByVal Value As Integer)
            intBrojDugmeta = Value
        End Set
    End Property
    Public WriteOnly Property TekstPoruke As String
        Set(ByVal Value As String)
            strTekstPoruke = Value
        End Set
    End Property
    Public WriteOnly Property TekstPorukeLokalizacija As Integer
        Set(ByVal Value As Integer)
            intTekstPorukeLokalizacija = Value
        End Set
    End Property
#End Region

#Region "Metode"

    Private Sub LokalizacijaPoruke()
        ' With no table or an empty one, nothing is translated and Load uses its defaults.
        If IsNothing(PristupBazi.dtJezik) Then Exit Sub
        If PristupBazi.dtJezik.Rows.Count = 0 Then Exit Sub


        Dim dr As DataRow

        ' Rows.Find looks up the table's primary key, so dtJezik must have one; keys 33, 34 and 35
        ' hold the captions, and column 1 holds the text.
        dr = PristupBazi.dtJezik.Rows.Find(33)
        'prevod za Ok
        If Not IsNothing(dr) Then
            strOkLokalizacija = CStr(dr.Item(1))
        End If

        dr = PristupBazi.dtJezik.Rows.Find(34)
        'prevod za Da
        If Not IsNothing(dr) Then
            strDaLokalizacija = CStr(dr.Item(1))
        End If

        dr = PristupBazi.dtJezik.Rows.Find(35)
        'prevod za Ne
        If Not IsNothing(dr) Then
            strNeLokalizacija = CStr(dr.Item(1))
        End If

        'prevod teksta poruke
        If intTekstPorukeLokalizacija <> 0 Then
            ' A missing row leaves the caller's untranslated text in place.
            dr = PristupBazi.dtJezik.Rows.Find(Me.intTekstPorukeLokalizacija)
            If Not IsNothing(dr) Then
                strTekstPoruke = CStr(dr.Item(1))
            End If
        End If

    End Sub

#End Region

#Region "Dogadjaji"

    Private Sub Poruka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'lokalizacija Poruke
        LokalizacijaPoruke()
        'tekst Poruke
        lblPoruka.Text = strTekstPoruke

        'Prevod za OK/ DA/ NE kao i Tekst Poruke se prevodi u metodi 'LokalizacijaPoruke' a ne kao do sada u 'Lokalizacija' pa zbog toga nema u ovom dogadjaju uzimanja lokalizacije

        'ODLUCIVANJE: Sta se prikazuje dugme 'Ok' ili 'Da' i 'Ne'

        If Me.Tag Is Nothing Then
            ' An unset Tag gives a single-button informational message.
            intVrstaPoruke = VrstaPoruke.Informacija
        Else
            intVrstaPoruke = CInt(Me.Tag)
        End If

        Select Case intVrstaPoruke

            Case VrstaPoruke.Informacija 'dugme 'Ok'

                btnDa.Visible = True
                btnNe.Visible = False
                If Len(strOkLokalizacija) = 0 Then
                    Me.btnDa.Text = "&Ok"
                Else
                    Me.btnDa.Text = strOkLokalizacija
                End If
                ' The single button goes to column 2 of the button table and, as CancelButton,
                ' makes Esc answer Yes.
                Me.TabelaZaDugmice.Controls.Add(Me.btnDa, 2, 0)
                Me.CancelButton = btnDa

            Case VrstaPoruke.Pitanje 'dugme 'Da' i 'Ne'

                If Len(strDaLokalizacija) = 0 Then
                    Me.btnDa.Text = "&Da"
                Else
                    Me.btnDa.Text = strDaLokalizacija
                End If
                If Len(strNeLokalizacija) = 0 Then
                    Me.btnNe.Text = "&Ne"
                Else
                    Me.btnNe.Text = strNeLokalizacija
                End If

                Me.TabelaZaDugmice.Controls.Add(Me.btnDa, 0, 0)
                Me.TabelaZaDugmice.Controls.Add(Me.btnNe, 1, 0)
                Me.btnDa.Visible = True
                Me.btnNe.Visible = True
                ' Esc answers No for a question.
                Me.CancelButton = btnNe

                If intBrojDugmeta = 0 Then
                    Me.btnDa.Select()
                Else
                    Me.btnNe.Select()
                End If

            ' Kinds 2, 3 and 4 change no buttons here.
            Case 2 '2 
                'zasad nista

            Case 3 '3 
                'zasad nista

            Case 4 '4
                'zasad nista

        End Select

    End Sub

    Private Sub btnDa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDa.Click
        ' The Ok button is btnDa too, so an informational message also returns Yes.
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnNe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNe.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

#End Region

End Class
