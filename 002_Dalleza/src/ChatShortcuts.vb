Imports System.Runtime.InteropServices


''' <summary>
''' Code side of the abbreviation window; the designer half supplies the sorted drop-down list, the
''' "Abbreviation" caption in Label1 and the yellow Label2 that shows each meaning.
''' </summary>
Public Class ChatShortcuts


    ''' <summary>
    ''' Runs whenever the selected item changes and shows the meaning of that abbreviation in
    ''' Label2. Each If test is independent and compares the whole text, so only one of them
    ''' matches: picking "G2G" does not fire the "G" test. If no test matches, Label2 keeps its
    ''' previous text. To add an abbreviation, add it to the list's Items in the designer and add a
    ''' matching test here, or selecting it leaves the old meaning showing.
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
            ' The leading space is kept in the displayed text.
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
    ''' Clicking the caption writes its own text, "Abbreviation", into the combo box.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ComboBox1.Text = Label1.Text
    End Sub

    ''' <summary>
    ''' Runs once as the window loads, before the user can pick anything.
    ''' </summary>
    Private Sub ChatShortcuts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.EnableGlass = False

        ' CBool turns the stored setting into a Boolean. When it is False, the title bar text gets
        ' the trial suffix. When it is True, the designer title "Chat Shortcuts" stays.
        If Not CBool(My.Settings.LogFormat64) Then
            Me.TitleText = "Chat Shortcuts (Trial Version)"
        End If

    End Sub
End Class
