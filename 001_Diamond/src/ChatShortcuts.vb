''' <summary>
''' Partial class paired with the designer file, which builds the abbreviation list, the translation
''' label and the fixed, always-on-top window; the handlers here only react to selection, clicks and
''' loading.
''' </summary>
Public Class ChatShortcuts

    ''' <summary>
    ''' Each If compares the combo box's current Text with one abbreviation and writes its meaning
    ''' into Label2; the checks are independent and at most one can match. An item with no branch,
    ''' such as the blank first entry, leaves Label2 unchanged, so it keeps showing the last
    ''' translation, or "Translation" before any pick. Picking "GG" shows " Good game", leading
    ''' space included, exactly as the string is written.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "AFK" Then
            Label2.Text = "Away from keyboard"
        End If

        If ComboBox1.Text = "NM" Then
            Label2.Text = "Not Much"
        End If

        If ComboBox1.Text = "BBL" Then
            Label2.Text = "Be back later"
        End If

        If ComboBox1.Text = "BRB" Then
            Label2.Text = "Be right back"
        End If

        If ComboBox1.Text = "NTY" Then
            Label2.Text = " No Thank you"
        End If

        If ComboBox1.Text = "OMG" Then
            Label2.Text = "Oh my god"
        End If

        If ComboBox1.Text = "BTD" Then
            Label2.Text = "Bet the dealer"
        End If

        If ComboBox1.Text = "PMSL" Then
            Label2.Text = "Pee myself laughing"
        End If

        If ComboBox1.Text = "IMO" Then
            Label2.Text = "In my opinion"
        End If

        If ComboBox1.Text = "PLS" Then
            Label2.Text = "Please"
        End If

        If ComboBox1.Text = "FTW" Then
            Label2.Text = "For the win"
        End If

        If ComboBox1.Text = "ROFL" Then
            Label2.Text = "Roll on floor laughing"
        End If

        If ComboBox1.Text = "G" Then
            Label2.Text = " Game"
        End If

        If ComboBox1.Text = "TTYL" Then
            Label2.Text = "Talk to you later"
        End If

        If ComboBox1.Text = "GG" Then
            Label2.Text = " Good game"
        End If

        If ComboBox1.Text = "TY" Then
            Label2.Text = "Thankyou"
        End If

        If ComboBox1.Text = "GL" Then
            Label2.Text = "Good Luck"
        End If


        If ComboBox1.Text = "TBH" Then
            Label2.Text = "To be honest"
        End If

        If ComboBox1.Text = "G2G" Then
            Label2.Text = "Got to go"
        End If

        If ComboBox1.Text = "TMI" Then
            Label2.Text = "Too much information"
        End If

        If ComboBox1.Text = "LMAO" Then
            Label2.Text = "Laugh my ass off"
        End If

        If ComboBox1.Text = "YW" Then
            Label2.Text = "Your Welcome"
        End If

        If ComboBox1.Text = "FTAO" Then
            Label2.Text = "For the attention of"
        End If

        If ComboBox1.Text = "IRL" Then
            Label2.Text = "In real life"
        End If


        If ComboBox1.Text = "NVM" Then
            Label2.Text = " Nevermind"
        End If


        If ComboBox1.Text = "ATM" Then
            Label2.Text = "At the moment"
        End If

        If ComboBox1.Text = "WB" Then
            Label2.Text = "Welcome back"
        End If
        If ComboBox1.Text = "BTW" Then
            Label2.Text = "By the way "
        End If
        If ComboBox1.Text = "J/S" Then
            Label2.Text = "Just saying"
        End If
        If ComboBox1.Text = "NP" Then
            Label2.Text = "No Problem"
        End If
        If ComboBox1.Text = "WIP" Then
            Label2.Text = "Work In Progress"
        End If
        If ComboBox1.Text = "FGS" Then
            Label2.Text = "For god sake"
        End If

    End Sub

    ''' <summary>
    ''' Clicking the "Translate phrases" caption copies the caption text into the combo box.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ComboBox1.Text = Label1.Text

    End Sub

    ''' <summary>
    ''' Runs once, when the form loads and before it is first shown, so the title is settled before
    ''' the user sees it.
    ''' </summary>
    Private Sub ChatShortcuts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EnableGlass = False

        ' My.Settings.Entered is a stored setting. When it reads as False, the trial suffix is
        ' added to the caption; otherwise the designer's "Chat Shortcuts" stays. The check runs
        ' only at load, so a change to the setting later shows up only on the next load.
        If My.Settings.Entered = False Then
            Me.TitleText = "Chat Shortcuts (Trial Version)"
        End If

    End Sub
End Class
