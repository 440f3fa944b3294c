Imports System.Net
Imports System.IO
Imports DevComponents.DotNetBar

''' <summary>
''' Partial class that adds behaviour to the designer-built form. All item data lives inline in
''' the combo box handler, and each item is matched by its display text. The form is
''' always-on-top, so every dialog here is wrapped in a TopMost off/on pair.
''' </summary>
Public Class RareValues

    ''' <summary>
    ''' Runs when the caption-bar help button is clicked. It only shows an information box and
    ''' changes no item data.
    ''' </summary>
    Private Sub RareValues_HelpButtonClicked(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked

        ' The form is TopMost from the designer. Dropping that first keeps the always-on-top
        ' window from competing with the message box. MessageBoxEx.Show is modal, so the next
        ' line runs only after the box is closed.
        Me.TopMost = False
        ' Environment.NewLine splits the message into two lines inside the box.
        MessageBoxEx.Show("Is There A Rare Item That Isnt Listed" + System.Environment.NewLine + "Send An Email To ratesdesk@mail.example and get it added!", "Rare Values Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.TopMost = True

    End Sub

    ''' <summary>
    ''' Form load. It styles all later MessageBoxEx dialogs, preselects a starting item and
    ''' marks the caption for trial users.
    ''' </summary>
    Private Sub RareValues_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' MessageBoxTextColor and EnableGlass are shared MessageBoxEx settings rather than
        ' per-call ones. Setting them here, before any dialog opens, applies them to every box
        ' the form shows afterwards, including error boxes from the combo handler.
        MessageBoxEx.MessageBoxTextColor = Color.White
        MessageBoxEx.EnableGlass = False
        ' The combo is a DropDownList, so assigning Text selects the item whose display text
        ' matches. That raises SelectedIndexChanged, so the Throne values and picture are
        ' loaded, download included, while the form is still loading.
        ComboBoxEx1.Text = "Throne"

        ' LogFormat64 is the trial flag: False means trial. The same flag decides what the
        ' Extra Info button does. Here it only replaces the caption, so trial users still get
        ' every price and picture.
        If My.Settings.LogFormat64 = False Then
            Me.Text = "Rare Values (Trial Version)"
        End If

    End Sub

    ''' <summary>
    ''' Fills the four read-only boxes and the picture for the chosen item. It is a chain of
    ''' independent If blocks rather than ElseIf, so every comparison runs on each selection
    ''' change. Only blocks whose string equals the item's text act. A list entry whose text
    ''' matches no block, for example after renaming it in the designer, leaves whatever the
    ''' previous item displayed.
    ''' </summary>
    Private Sub ComboBoxEx1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        ' A single Try covers every block. A failed download, bytes that GDI+ cannot decode,
        ' or a missing selection all end in the one Catch, and the remaining blocks are
        ' skipped.
        Try
            Dim OldImage As Image = RareImage.Image
            ' The comparison uses the selected ComboItem's string form, which has to equal the
            ' Text set in the designer. For example, the Throne item's Text is "Throne", so
            ' this block is the one that runs for it.
            If ComboBoxEx1.SelectedItem.ToString = "Throne" Then
                ' In this block the text boxes are filled before the download. If the picture
                ' fetch fails, the four boxes already show Throne's values and only the old
                ' picture remains.
                TxtDate.Text = "Throne"
                TxtCateogory.Text = "Classic Rare"
                ' TxtPrice holds the credit value as plain text. Nothing parses it, so "425"
                ' appears exactly as written.
                TxtPrice.Text = "425"
                TxtMotto.Text = "Important Habbos Only"
                ' DownloadData is synchronous. The UI thread, and with it the whole form,
                ' waits until every byte of the image has arrived.
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/throne.gif")
                ' The bitmap is decoded straight from memory, so no temporary file is written.
                ' GDI+ can read from the stream for as long as the bitmap lives, which is why
                ' the MemoryStream is left open here.
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                ' Bitmap accepts any format GDI+ understands, so the GIF and PNG sources used
                ' across the blocks go through the same steps.
                Dim myImage As Bitmap = New Bitmap(ms)
                ' RareImage uses AutoSize mode from the designer, so the picture box resizes
                ' itself to each new image rather than scaling it.
                RareImage.Image = myImage
            End If

            ' From this block on, the picture is fetched before any text is set. A failed
            ' download therefore leaves all four boxes and the picture showing the previously
            ' selected item.
            If ComboBoxEx1.SelectedItem.ToString = "Elephant Minibar" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://assets.habbox.com/images/61qt_bar.png")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage
                TxtDate.Text = "Elephant Minibar"
                TxtCateogory.Text = "Snowflake Furni"
                ' Prices vary by orders of magnitude across items, here "4" against "3150" for
                ' the Silver Dragon Lamp. They are stored as strings, so no numeric formatting
                ' or rounding ever applies.
                TxtPrice.Text = "4"
                TxtMotto.Text = "Now serving icy cool drinks!"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Dragon Egg" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/dragon_egg.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dragon Egg"
                TxtCateogory.Text = "Classic Rares"
                TxtPrice.Text = "310"
                TxtMotto.Text = "The stuff of legend"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Silver Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/silver_dragon_lamp.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Silver Dragon Lamp"
                TxtCateogory.Text = "Classic Rares"
                TxtPrice.Text = "3150"
                TxtMotto.Text = "Scary and scorching!"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Red Amber Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                ' This image comes from a different path and as a PNG rather than a large GIF.
                ' The decoding steps below are the same regardless of format.
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/redamber_1.png")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 26th 2010"
                TxtCateogory.Text = "Classic Rares"
                TxtPrice.Text = "9"
                TxtMotto.Text = "A honey-hued glow"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Forest Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/forest_dragon_lamp.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 14th 2010"
                TxtCateogory.Text = "Dragons"
                TxtPrice.Text = "20"
                TxtMotto.Text = "Scary and scorching!"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Forest Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/forest_dragon_lamp.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 14th 2010"
                TxtCateogory.Text = "Dragons"
                TxtPrice.Text = "20"
                TxtMotto.Text = "Scary and scorching!"
            End If

            ' Each block repeats the same pattern: new WebClient, download, decode, assign the
            ' picture, then four text assignments. Adding an item means adding a matching
            ' ComboItem in the designer and a block like this one with identical display text.
            If ComboBoxEx1.SelectedItem.ToString = "Bronze Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/bronze_dragon_lamp.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 21st 2010"
                TxtCateogory.Text = "Dragons"
                TxtPrice.Text = "1000"
                TxtMotto.Text = "Scary and scorching!"
            End If

            ' The image file name here does not follow the item name word for word. It must be
            ' kept exactly as the server names it, because only the display text is compared.
            If ComboBoxEx1.SelectedItem.ToString = "Golden Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/golden_dragon.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 1st 2010"
                TxtCateogory.Text = "Dragons"
                TxtPrice.Text = "2100"
                TxtMotto.Text = "Scary and scorching!"

            End If

            ' The motto text is shared by several dragon lamps. Each block sets it separately,
            ' so changing one block does not affect the others.
            If ComboBoxEx1.SelectedItem.ToString = "Blue Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/blue_dragon_lamp.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 19th 2010"
                TxtCateogory.Text = "Dragons"
                TxtPrice.Text = "18"
                TxtMotto.Text = "Scary and scorching!"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Sky Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/sky_dragon_lamp.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 14th 2010"
                TxtCateogory.Text = "Dragons"
                TxtPrice.Text = "17"
                TxtMotto.Text = "Scary and scorching!"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Jade Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/jade_dragon.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 3rd 2010"
                TxtCateogory.Text = "Dragons"
                TxtPrice.Text = "25"
                TxtMotto.Text = "Scary and scorching!"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Fire Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/fire_dragon_lamp.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage


                TxtDate.Text = "Dec 3rd 2010"
                TxtCateogory.Text = "Dragons"
                TxtPrice.Text = "25"
                TxtMotto.Text = "Scary and scorching!"

            End If

            If ComboBoxEx1.SelectedItem.ToString = "Black Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/black_dragon_lamp.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 3rd 2010"
                TxtCateogory.Text = "Dragons"
                TxtPrice.Text = "40"
                TxtMotto.Text = "Scary and scorching!"

            End If


            If ComboBoxEx1.SelectedItem.ToString = "Frost Dragon Lamp" Then
                Dim getHTMLimg As WebClient = New WebClient
                ' This picture comes from a different host path than its neighbours. If only
                ' that location is unreachable, just this item fails and reaches the Catch.
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://assets.habbox.com/images/33drag_p_l.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 3rd 2010"
                TxtCateogory.Text = "Dragons"
                TxtPrice.Text = "100"
                TxtMotto.Text = "From Rasta.Claus stables"

            End If

            If ComboBoxEx1.SelectedItem.ToString = "Pink Slurpee Machine" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/pink_slurpee_machine.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 30th 2010"
                TxtCateogory.Text = "Branded Furni"
                TxtPrice.Text = "50"
                ' The motto is literally three dots, shown as is in the box.
                TxtMotto.Text = "..."
            End If


            If ComboBoxEx1.SelectedItem.ToString = "White Marquee" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/white_marquee.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 11th 2010"
                TxtCateogory.Text = "Marquees"
                TxtPrice.Text = "65"
                TxtMotto.Text = "A door and a sunshade in one furni!"
            End If


            If ComboBoxEx1.SelectedItem.ToString = "Jade Spaceship Door" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/jade_spaceship_door.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 1st 2010"
                TxtCateogory.Text = "Monoliths"
                TxtPrice.Text = "25"
                TxtMotto.Text = "Safe and secure in space"

            End If

            ' "3000" is among the larger values here. Like every price, it is shown without
            ' thousands separators because it is a fixed string.
            If ComboBoxEx1.SelectedItem.ToString = "Navy Giant Pillow" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/navy_giant_pillow.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 1st 2010"
                TxtCateogory.Text = "Pillows"
                TxtPrice.Text = "3000"
                TxtMotto.Text = "Puffy, soft and huge"
            End If

            ' The file name in the address must match the server's spelling exactly, since it
            ' is not built from the display text. It is copied here character for character.
            If ComboBoxEx1.SelectedItem.ToString = "Turquoise Laser Portal" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/turqoise_laser_portal.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 12th 2010"
                TxtCateogory.Text = "Laser Gates"
                TxtPrice.Text = "140"
                TxtMotto.Text = "Energy beams. No trespassers!"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "DJ Turntable" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/dj_2.png")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 17th 2010"
                TxtCateogory.Text = "Classic Rares"
                TxtPrice.Text = "40"
                TxtMotto.Text = "The wheels of expression"
            End If

            ' Same steps as the other blocks. Category and motto are free text, so any wording
            ' can be placed in these boxes without other code depending on it.
            If ComboBoxEx1.SelectedItem.ToString = "The Golden Tablet" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/the_golden_tablet.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 1st 2010"
                TxtCateogory.Text = "Movie Furniture"
                TxtPrice.Text = "3600"
                TxtMotto.Text = "What every Museum resident craves"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Golden Elephant" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/golden_elephant.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 28th 2010"
                TxtCateogory.Text = "Classic Rares"
                TxtPrice.Text = "140"
                TxtMotto.Text = "imported Handicrafts"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Golden EMA Trophy" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/gold_mtv_ema_trophy.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 21st 2010"
                TxtCateogory.Text = "Trophies"
                TxtPrice.Text = "135"
                ' The trailing space inside the quotes is kept and becomes part of the motto
                ' box text.
                TxtMotto.Text = "Winner of the Golden MTV EMA Awards! "
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Golden Oriental Screen" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/golden_oriental_screen.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 1st 2010"
                TxtCateogory.Text = "Oriental Screens"
                TxtPrice.Text = "708"
                TxtMotto.Text = "Adds an exotic vibe to any room"

            End If

            If ComboBoxEx1.SelectedItem.ToString = "Blue Smoke Machine" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/blue_smoke_machine.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 1st 2010"
                TxtCateogory.Text = "Smoke Machines"
                ' "5568" is the highest price listed in these blocks. It is still just text,
                ' so comparing or sorting items by value would need parsing first.
                TxtPrice.Text = "5568"
                TxtMotto.Text = "A little closer to home!"

            End If

            If ComboBoxEx1.SelectedItem.ToString = "Pink Smoke Machine" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/pink_smoke_machine.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 23rd 2010"
                TxtCateogory.Text = "Smoke Machines"
                TxtPrice.Text = "750"
                TxtMotto.Text = "Retro-mystification"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Violet Smoke Machine" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/violet_smoke_machine.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 1st 2010"
                TxtCateogory.Text = "Smoke Machines"
                TxtPrice.Text = "532"
                TxtMotto.Text = "Something fishy is going on..."
            End If

            ' This block downloads from a different host than the others. An outage there
            ' affects only this item and shows up as an error box.
            If ComboBoxEx1.SelectedItem.ToString = "Habbo Cola Machine" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://davzy.com/cache/rare_values/images/hcola_1_r1.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Nov 1st 2010"
                TxtCateogory.Text = "Classic Rares"
                TxtPrice.Text = "20"
                TxtMotto.Text = "A sparkling and refreshing pixel drink!"
            End If

            ' The image for this item is a PNG in the base images folder, not the large
            ' folder. Like the other PNG sources, it is decoded by the same Bitmap
            ' constructor.
            If ComboBoxEx1.SelectedItem.ToString = "Typewriter" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/typo_1.png")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 21st 2010"
                TxtCateogory.Text = "Classic Rares"
                TxtPrice.Text = "415"
                TxtMotto.Text = "Write that bestseller"
            End If

            If ComboBoxEx1.SelectedItem.ToString = "Blue Kimberlite Fountain" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/blue_kimberlite_fountain.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 21st 2010"
                TxtCateogory.Text = "Classic Rares"
                TxtPrice.Text = "270"
                TxtMotto.Text = "Lounge Oasis"
            End If

            ' Last block in the chain. After it, control reaches the end of the Try, and a
            ' selection that matched nothing falls through with no change and no message.
            If ComboBoxEx1.SelectedItem.ToString = "Orange Tree" Then
                Dim getHTMLimg As WebClient = New WebClient
                Dim ImageData() As Byte = getHTMLimg.DownloadData("http://habbox.com/cache/rare_values/images/large/orange_tree.gif")
                Dim ms As MemoryStream = New MemoryStream(ImageData)
                Dim myImage As Bitmap = New Bitmap(ms)
                RareImage.Image = myImage

                TxtDate.Text = "Dec 21st 2010"
                TxtCateogory.Text = "Ecotron"
                TxtPrice.Text = "70"
                TxtMotto.Text = "Actually, the tree is green... "
            End If
            ' The previous item's picture, now replaced, is released.
            If OldImage IsNot Nothing AndAlso OldImage IsNot RareImage.Image Then OldImage.Dispose()

        Catch ex As Exception
            ' The error box shows only ex.Message. This can be a network error from
            ' DownloadData or GDI+'s invalid-parameter message when the bytes are not an
            ' image. TopMost is lowered around the modal box, as in the other handlers.
            Me.TopMost = False
            MessageBoxEx.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TopMost = True
        End Try


    End Sub

    ''' <summary>
    ''' Outdated button. It is purely informational, like the help button, and touches no item
    ''' data.
    ''' </summary>
    Private Sub BtnOutdated_Click(sender As System.Object, e As System.EventArgs) Handles BtnOutdated.Click

        Me.TopMost = False
        ' The message is split into two lines the same way as the help text. The modal box
        ' holds execution until dismissed, so TopMost comes back only afterwards.
        MessageBoxEx.Show("Is There A Rare Item That Is Outdated" + System.Environment.NewLine + "Send An Email To ratesdesk@mail.example and get it Updated!", "Rare Values Outdated", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Extra Info button, gated by the same trial flag read at load. Trial users get
    ''' TrialAlert. Otherwise the RareExtra form is opened on a search for the selected item.
    ''' </summary>
    Private Sub BtnMissing_Click(sender As System.Object, e As System.EventArgs) Handles BtnMissing.Click
        If My.Settings.LogFormat64 = False Then

            ' TrialAlert.Show is not modal. TopMost is therefore restored immediately after
            ' the alert appears, not when the alert closes.
            Me.TopMost = False
            TrialAlert.Show()
            Me.TopMost = True

        Else

            ' RareExtra and TrialAlert are used through their VB default instances. Repeated
            ' clicks reuse the same RareExtra window and simply retitle it and navigate it
            ' again. The form is shown first, then its title and page are set.
            RareExtra.Show()
            ' The title is built from the item's display text, so "Throne" gives "Throne Extra
            ' Infomation".
            RareExtra.TitleText = ComboBoxEx1.SelectedItem.ToString + " Extra Infomation"
            ' The display text is appended to the search address without escaping. A name such
            ' as "Silver Dragon Lamp" goes into the path with its spaces, and the browser
            ' control handles them.
            RareExtra.WebBrowser1.Navigate("http://habbox.com/#/Rares/Search/" + ComboBoxEx1.SelectedItem.ToString)


        End If

    End Sub


    ''' <summary>
    ''' Timer1 is enabled in the designer with a 25000 ms interval. So 25 seconds after start,
    ''' and every 25 seconds after that, the form's outer size is set back to 289 x 272. This
    ''' undoes any growth from the AutoSize form following a larger picture.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.Size = New System.Drawing.Size(289, 272)
    End Sub
End Class
