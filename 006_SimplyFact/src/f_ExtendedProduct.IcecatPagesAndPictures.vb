' Fills the product form's info text and grouped feature list from a Product, then picks where the
' pictures come from: a folder of earlier downloads keyed by the extended product's id, fresh
' downloads into that folder, or the online URLs. Whichever path runs leaves showPic holding the
' main picture and allPictures the gallery. setThePictures then puts the first three gallery
' thumbnails into three picture boxes, which the up and down buttons scroll one step at a time.
' miniPic1 to miniPic3 track what those boxes show so a click can open it large, and _xProduct
' with showPic feed the printed product sheet.
Option Explicit On
Imports SimplyFact.MyIceCat
Imports System.Net
Imports System.IO
Imports Microsoft.Office.Interop

Partial Public Class f_ExtendedProduct
  Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' Gallery pictures in display order; it is rebuilt by every picture path, and the thumbnail
  ''' strip indexes into it from currentStartImage.
  ''' </summary>
  Dim allPictures As List(Of MyIceCat.ProductGalleryProductPicture)
  ''' <summary>
  ''' Main product picture, opened from PictureBox1 and passed to the product sheet; it holds local
  ''' file paths or online URLs depending on the path taken.
  ''' </summary>
  Dim showPic As MyIceCat.ProductGalleryProductPicture
  ''' <summary>
  ''' Pictures currently shown in PictureBox2 to PictureBox4, kept in step with the boxes so that a
  ''' click opens the same picture that is displayed.
  ''' </summary>
  Dim miniPic1 As MyIceCat.ProductGalleryProductPicture
  Dim miniPic2 As MyIceCat.ProductGalleryProductPicture
  Dim miniPic3 As MyIceCat.ProductGalleryProductPicture
  ''' <summary>
  ''' Last product loaded, kept for the print button, which is only enabled once this has been set.
  ''' </summary>
  Dim _xProduct As MyIceCat.Product


#Region "Icecat"
  ''' <summary>
  ''' Builds the text view and feature list first, so they are filled even if a later picture step
  ''' throws; islocalfile asks for pictures from the saved folder instead of the network.
  ''' </summary>
  Private Sub fillIcecat_TabPages(ByVal xProduct As MyIceCat.Product, Optional ByVal islocalfile As Boolean = False)
    Try

      _xProduct = xProduct

      btn_printsheet.Enabled = True

      rtb_icecat_maininfo.Clear()

      rtb_icecat_maininfo.AppendText("Merk : " & xProduct.Supplier.Name)
      rtb_icecat_maininfo.AppendText(vbNewLine)
      ' Every multi-valued field uses only its first entry and is skipped when the list is empty,
      ' so a product without a family or EAN simply omits that line.
      If xProduct.ProductFamily.Name.Count > 0 Then


        rtb_icecat_maininfo.AppendText("Product family : " & xProduct.ProductFamily.Name(0).Value)
        rtb_icecat_maininfo.AppendText(vbNewLine)
      End If

      rtb_icecat_maininfo.AppendText("Model : " & xProduct.Name)
      rtb_icecat_maininfo.AppendText(vbNewLine)

      If xProduct.EANCode.Count > 0 Then
        rtb_icecat_maininfo.AppendText("EAN/UPC-nummer: " & xProduct.EANCode(0).EAN)
        rtb_icecat_maininfo.AppendText(vbNewLine)
      End If

      rtb_icecat_maininfo.AppendText("Artikelcode: " & xProduct.Prod_id)
      rtb_icecat_maininfo.AppendText(vbNewLine)
      If xProduct.Category.Count > 0 AndAlso xProduct.Category(0).Name.Count > 0 Then
        rtb_icecat_maininfo.AppendText("Category : " & xProduct.Category(0).Name(0).Value)
        rtb_icecat_maininfo.AppendText(vbNewLine)
      End If

      rtb_icecat_maininfo.AppendText("Titel : " & xProduct.Title)
      rtb_icecat_maininfo.AppendText(vbNewLine)

      If xProduct.ProductDescription.Count > 0 Then
        rtb_icecat_maininfo.AppendText("Korte Omschrijving : " & xProduct.ProductDescription(0).ShortDesc)
        rtb_icecat_maininfo.AppendText(vbNewLine)

        rtb_icecat_maininfo.AppendText("Lange Omschrijving : " & xProduct.ProductDescription(0).LongDesc)
        rtb_icecat_maininfo.AppendText(vbNewLine)

        rtb_icecat_maininfo.AppendText("Garantie : " & xProduct.ProductDescription(0).WarrantyInfo)
        rtb_icecat_maininfo.AppendText(vbNewLine)
      End If

      If xProduct.SummaryDescription.Count > 0 Then
        rtb_icecat_maininfo.AppendText("Korte Beschrijving : " & xProduct.SummaryDescription(0).ShortSummaryDescription.Value)
        rtb_icecat_maininfo.AppendText(vbNewLine)

        rtb_icecat_maininfo.AppendText("Lange Beschrijving : " & xProduct.SummaryDescription(0).LongSummaryDescription.Value)
        rtb_icecat_maininfo.AppendText(vbNewLine)
      End If

      rtb_icecat_maininfo.AppendText("Score : " & xProduct.Score)
      rtb_icecat_maininfo.AppendText(vbNewLine)

      rtb_icecat_maininfo.AppendText("Op de markt sinds : " & xProduct.ReleaseDate)
      rtb_icecat_maininfo.AppendText(vbNewLine)

      rtb_icecat_maininfo.AppendText("Kwaliteit : " & xProduct.Quality)
      rtb_icecat_maininfo.AppendText(vbNewLine)


      rtb_listview.Items.Clear()

      ' ProdfeatureIDToFind is the shared field read by the FindAll predicate, so it must be set
      ' to each group's id before FindAll runs.
      ProdfeatureIDToFind = 0


      For Each group As CategoryFeatureGroup In xProduct.CategoryFeatureGroup

        ProdfeatureIDToFind = CInt(group.ID)

        Dim prodFeatureFound As New List(Of ProductFeature)

        prodFeatureFound = xProduct.ProductFeature.FindAll(AddressOf FindProductFeatureByCategoryID)

        ' Groups with no matching features get no ListView group, so empty headings never appear.
        If prodFeatureFound.Count <> 0 Then

          ''here we must add alle the features that are found in the group. also groups here based on the category GroupID
          Dim lstGroup As ListViewGroup
          ' Without a named feature group the ListView group falls back to the category group id
          ' with an empty header.
          If group.FeatureGroup.Count > 0 AndAlso group.FeatureGroup(0).Name.Count > 0 Then
            lstGroup = New ListViewGroup(group.FeatureGroup(0).ID, group.FeatureGroup(0).Name(0).Value)
          Else
            lstGroup = New ListViewGroup(group.ID, String.Empty)
          End If

          rtb_listview.Groups.Add(lstGroup)

          For Each pFeature As ProductFeature In prodFeatureFound

            Dim itemName As String = ""
            Dim itemPresent As String = ""

            If pFeature.Feature.Count > 0 Then
              If pFeature.Feature(0).Name.Count > 0 Then
                itemName = pFeature.Feature(0).Name(0).Value
              End If
            End If

            If pFeature.Presentation_Value IsNot Nothing Then
              itemPresent = pFeature.Presentation_Value
            End If

            Dim listItem As ListViewItem

            ' Yes-like values (Y, YES, JA) get image index 1 and no-like values (N, NO, NEE, NEEN,
            ' -, 0) get index 0; anything else, such as "16 GB", gets no image. The comparison is
            ' case-insensitive through ToUpper.
            If itemPresent.ToUpper = "Y" OrElse itemPresent.ToUpper = "YES" OrElse itemPresent.ToUpper = "JA" Then
              listItem = New ListViewItem(New String() {itemName, itemPresent}, 1, lstGroup)
            ElseIf itemPresent.ToUpper = "N" OrElse itemPresent.ToUpper = "NO" OrElse itemPresent.ToUpper = "NEEN" OrElse itemPresent.ToUpper = "NEE" OrElse itemPresent.ToUpper = "-" OrElse itemPresent.ToUpper = "0" Then
              listItem = New ListViewItem(New String() {itemName, itemPresent}, 0, lstGroup)
            Else
              listItem = New ListViewItem(New String() {itemName, itemPresent}, lstGroup)
            End If

            rtb_listview.Items.Add(listItem)

          Next

        End If
      Next

      ' The name column gets a fixed width, while the value column is sized to its longest
      ' content.
      rtb_listview.Columns.Item(0).Width = 300
      rtb_listview.AutoResizeColumn(1, ColumnHeaderAutoResizeStyle.ColumnContent)


#Region "pictures and images"
      '--> product picture
      '--> picture gallery
      '-----> first we check the local pictures loaction. If its true then check the extendedproduct local/online
      Dim LOCATIE As String = My.Settings.IC_productImageLocation


      ' A trailing backslash is added so folder and file names can be appended directly, e.g.
      ' "D:\img" plus id 12 gives "D:\img\12".
      If LOCATIE.EndsWith("\") = False Then
        LOCATIE = LOCATIE & "\"
      End If


      '===============================================================================================================
      '===============================================================================================================
      '===============================================================================================================
      If islocalfile = True And m_changingExtendedProduct IsNot Nothing Then
        Dim rndNumber As Long = m_changingExtendedProduct.id
        ' If the saved folder is missing, online URLs are used instead. The explicit
        ' setThePictures is needed because Exit Sub skips the call at the end.
        If Directory.Exists(LOCATIE & rndNumber.ToString) = False Then
          'images for the given product does not seem to exist but the extendedProduct says its is so>
          useOnlinePics(xProduct)
          setThePictures()
          Exit Sub
        End If

        Dim ProdGalleryProdpic As New MyIceCat.ProductGalleryProductPicture


        ' These fixed names match the ones crawlAndSaveImages writes for the main picture.
        With ProdGalleryProdpic
          .ThumbPic = LOCATIE & rndNumber.ToString & "\thumb.jpg"
          .LowPic = LOCATIE & rndNumber.ToString & "\small.jpg"
          .Pic = LOCATIE & rndNumber.ToString & "\high.jpg"
        End With

        showPic = ProdGalleryProdpic

        PictureBox1.ImageLocation = ProdGalleryProdpic.LowPic

        allPictures = New List(Of MyIceCat.ProductGalleryProductPicture)()


        ' The number of files in the thumb folder sets the picture count, and names 0.jpg to
        ' n-1.jpg are rebuilt from it. For example, three thumbs give 0, 1 and 2. An empty folder
        ' gives an upper bound of -1, so no entries are added; a missing folder throws into the
        ' outer handler.
        For x As Integer = 0 To System.IO.Directory.GetFiles(LOCATIE & rndNumber.ToString & "\thumb\").GetUpperBound(0)

          Dim ProdGalleryProdpic2 As New MyIceCat.ProductGalleryProductPicture

          With ProdGalleryProdpic2
            .ThumbPic = LOCATIE & rndNumber.ToString & "\thumb\" & x & ".jpg"
            .LowPic = LOCATIE & rndNumber.ToString & "\small\" & x & ".jpg"
            .Pic = LOCATIE & rndNumber.ToString & "\high\" & x & ".jpg"
          End With

          allPictures.Add(ProdGalleryProdpic2)
        Next

        ' With fewer than three pictures the indexer throws and the catch stops the assignments at
        ' the first missing index.
        Try
          currentStartImage = 0

          PictureBox2.ImageLocation = allPictures(0).ThumbPic
          miniPic1 = allPictures(0)
          PictureBox3.ImageLocation = allPictures(1).ThumbPic
          miniPic2 = allPictures(1)
          PictureBox4.ImageLocation = allPictures(2).ThumbPic
          miniPic3 = allPictures(2)
        Catch ex As Exception

        End Try


        ' Returning here skips the setThePictures call at the end, which is why the thumbnails are
        ' filled just above.
        Exit Sub
      End If
      '===============================================================================================================
      '===============================================================================================================
      '===============================================================================================================

      If My.Settings.IC_saveimages = True Then
        crawlAndSaveImages(LOCATIE, xProduct)
      Else
        useOnlinePics(xProduct)
      End If
#End Region

    Catch ex As Exception
      ' After an error the method still falls through to setThePictures, which shows whatever
      ' allPictures holds at that point.
      MessageBox.Show(ex.ToString, "error")
    End Try

    setThePictures()
  End Sub


#Region "pictures"
  ''' <summary>
  ''' Downloads the main picture and every gallery entry into mainImagelocation\&lt;id&gt;\, then
  ''' sets showPic and allPictures to the local paths. It does not fill the thumbnails; the caller
  ''' does that afterwards.
  ''' </summary>
  Private Sub crawlAndSaveImages(ByVal mainImagelocation As String, ByVal xProduct As MyIceCat.Product)

    Dim username As String = My.Settings.IC_username
    Dim password As String = cEncrypt.DecryptText(My.Settings.IC_password)

    ' Without an extended product the id stays 0, so pictures are saved under the folder "0".
    Dim rndNumber As Long = 0

    If Not m_changingExtendedProduct Is Nothing Then
      rndNumber = m_changingExtendedProduct.id
    End If

    ' The id must fit in an Integer here, otherwise CInt throws. If folder creation fails,
    ' the online URLs are used instead.
    If createImageFolders(CInt(rndNumber.ToString)) = False Then
      MessageBox.Show(mMessages.translateEntry("<Unable to create image folder(s), please verify folder rights or disable local download of images>"))
      useOnlinePics(xProduct)
      Exit Sub
    End If

    Using myNetworkCredentials As New WebClient

    ' Each download has its own Try, so one failing size does not stop the others. Missing URLs
    ' are skipped.
    Dim newSourceLocationthumb As String = mainImagelocation & rndNumber.ToString & "\thumb.jpg"
    Dim newSourceLocationsmall As String = mainImagelocation & rndNumber.ToString & "\small.jpg"
    Dim newSourceLocationhigh As String = mainImagelocation & rndNumber.ToString & "\high.jpg"

    Try
      If xProduct.ThumbPic Is Nothing OrElse xProduct.ThumbPic = String.Empty Then
      Else
        Try
          myNetworkCredentials.DownloadFile(xProduct.ThumbPic, newSourceLocationthumb)
        Catch ex As Exception

        End Try
      End If

      If xProduct.LowPic Is Nothing OrElse xProduct.LowPic = String.Empty Then
      Else
        Try
          myNetworkCredentials.DownloadFile(xProduct.LowPic, newSourceLocationsmall)
        Catch ex As Exception

        End Try
      End If

      If xProduct.HighPic Is Nothing OrElse xProduct.HighPic = String.Empty Then
      Else
        Try
          myNetworkCredentials.DownloadFile(xProduct.HighPic, newSourceLocationhigh)
        Catch ex As Exception

        End Try
      End If

      ' The paths are recorded even if a download failed, so a file may be missing; the box below
      ' picks the first size that exists.
      Dim ProdGalleryProdpic As New MyIceCat.ProductGalleryProductPicture


      With ProdGalleryProdpic
        .ThumbPic = newSourceLocationthumb
        .LowPic = newSourceLocationsmall
        .Pic = newSourceLocationhigh
        .PicHeight = xProduct.HighPicHeight
        .PicWidth = xProduct.HighPicWidth
      End With

      showPic = ProdGalleryProdpic

      ' Preference order for the main box is small, then high, then thumb; if none exists, the box
      ' keeps its previous image.
      If File.Exists(ProdGalleryProdpic.LowPic) Then
        PictureBox1.ImageLocation = ProdGalleryProdpic.LowPic
      ElseIf File.Exists(ProdGalleryProdpic.Pic) Then
        PictureBox1.ImageLocation = ProdGalleryProdpic.Pic
      ElseIf File.Exists(ProdGalleryProdpic.ThumbPic) Then
        PictureBox1.ImageLocation = ProdGalleryProdpic.ThumbPic
      End If

    Catch ex As Exception

    End Try

    allPictures = New List(Of MyIceCat.ProductGalleryProductPicture)()

    Dim tempSourceLocationthumb As String = mainImagelocation & rndNumber.ToString & "\thumb\"
    Dim tempSourceLocationsmall As String = mainImagelocation & rndNumber.ToString & "\small\"
    Dim tempSourceLocationhigh As String = mainImagelocation & rndNumber.ToString & "\high\"

    ' Files are named by the count of saved entries so a later local load finds them in order. An
    ' entry that throws is not added, and the next entry reuses its index in the file name.
    For x As Integer = 0 To xProduct.ProductGallery.Count - 1
      Dim fileName As String = CStr(allPictures.Count) & ".jpg"
      Try

        ' A Nothing URL makes .Length throw, which sends the entry to the Catch, so it is left out
        ' of allPictures.
        If xProduct.ProductGallery(x).ThumbPic.Length > 0 Then
          myNetworkCredentials.DownloadFile(xProduct.ProductGallery(x).ThumbPic, tempSourceLocationthumb & fileName)
        End If

        If xProduct.ProductGallery(x).LowPic.Length > 0 Then
          myNetworkCredentials.DownloadFile(xProduct.ProductGallery(x).LowPic, tempSourceLocationsmall & fileName)
        End If

        If xProduct.ProductGallery(x).Pic.Length > 0 Then
          myNetworkCredentials.DownloadFile(xProduct.ProductGallery(x).Pic, tempSourceLocationhigh & fileName)
        End If

        Dim ProdGalleryProdpic As New MyIceCat.ProductGalleryProductPicture

        With ProdGalleryProdpic
          .ThumbPic = tempSourceLocationthumb & fileName
          .LowPic = tempSourceLocationsmall & fileName
          .Pic = tempSourceLocationhigh & fileName
          .PicHeight = xProduct.HighPicHeight
          .PicWidth = xProduct.HighPicWidth
        End With

        allPictures.Add(ProdGalleryProdpic)

      Catch ex As Exception
        ' Deleting the thumb of a failed entry keeps the thumb folder's file count, which the
        ' local load uses as the picture count, equal to the number of saved entries.
        Try
          File.Delete(tempSourceLocationthumb & fileName)
        Catch
        End Try
      End Try
    Next

    End Using
  End Sub

  ''' <summary>
  ''' Points the main box at the online low-resolution URL and copies the gallery entries unchanged,
  ''' so every picture is fetched from the network when displayed.
  ''' </summary>
  Private Sub useOnlinePics(ByVal xProduct As MyIceCat.Product)
    PictureBox1.ImageLocation = xProduct.LowPic

    allPictures = New List(Of MyIceCat.ProductGalleryProductPicture)()

    Dim ProdGalleryProdpic As New MyIceCat.ProductGalleryProductPicture

    With ProdGalleryProdpic
      .ThumbPic = xProduct.ThumbPic
      .LowPic = xProduct.LowPic
      .Pic = xProduct.HighPic
      .PicHeight = xProduct.HighPicHeight
      .PicWidth = xProduct.HighPicWidth
    End With

    showPic = ProdGalleryProdpic

    ' The main picture is not part of allPictures here; only the gallery entries are added.
    allPictures.AddRange(xProduct.ProductGallery)

  End Sub


  ''' <summary>
  ''' Resets the strip to the start and fills up to three thumbnails. With fewer pictures the
  ''' indexer throws and later boxes are not assigned.
  ''' </summary>
  Private Sub setThePictures()

    Try
      currentStartImage = 0

      PictureBox2.ImageLocation = allPictures(0).ThumbPic
      miniPic1 = allPictures(0)
      PictureBox3.ImageLocation = allPictures(1).ThumbPic
      miniPic2 = allPictures(1)
      PictureBox4.ImageLocation = allPictures(2).ThumbPic
      miniPic3 = allPictures(2)
    Catch ex As Exception

    End Try


  End Sub


#End Region


#Region " Print product sheet "
  ''' <summary>
  ''' Prices and warranty parts stay -1 when their checkbox is off, which marks them as unused for
  ''' prodsheet.
  ''' </summary>
  Private Sub btn_printsheet_Click(sender As Object, e As EventArgs) Handles btn_printsheet.Click

    Dim origPrice_1 As Double = -1
    Dim origPrice_2 As Double = -1

    Dim warrentY As Integer = -1
    Dim warrentM As Integer = -1
    Dim warrentD As Integer = -1

    If cb_showPriceExcl.Checked Then
      origPrice_1 = Nud_out_PricePerPiece.Value
    End If

    If cb_showPriceIncl.Checked Then
      origPrice_2 = Nud_out_end_PricePerPiece.Value
    End If

    If cb_useOwnWarranty.Checked Then
      warrentY = nud_Years.Value
      warrentM = nud_Months.Value
      warrentD = nud_Days.Value
    End If

    ' The currency is found by matching the combo's SelectedValue to an id. Without a match,
    ' m_toUseCurrency keeps its previous value, and a Nothing there throws inside the Try below
    ' and is shown.
    For Each c As cCurrency In m_returnCurrencyCollection
      If c.id = Currency_combo.SelectedValue Then
        m_toUseCurrency = c
        Exit For
      End If
    Next


    Dim productSheet As prodsheet
    Try
      productSheet = New prodsheet(_xProduct, showPic, m_toUseCurrency.symbol, origPrice_1, origPrice_2, warrentY, warrentM, warrentD)
      productSheet.createProdSheet(True)
    Catch ex As Exception
      MessageBox.Show(ex.ToString)
    End Try

  End Sub
#End Region


  ''' <summary>
  ''' Predicate for List.FindAll; it matches features whose group id equals the field
  ''' ProdfeatureIDToFind, which the caller sets for each group.
  ''' </summary>
  Private Function FindProductFeatureByCategoryID(ByVal pId As ProductFeature) As Boolean
    If pId.CategoryFeatureGroup_ID = ProdfeatureIDToFind Then
      Return True
    End If
    Return False
  End Function

  Private Sub btn_thumbsUp_Click(sender As System.Object, e As System.EventArgs) Handles btn_thumbsUp.Click
    Try
      shiftListUp()
    Catch ex As Exception
    End Try
  End Sub


  Private Sub btn_thumbsDown_Click(sender As System.Object, e As System.EventArgs) Handles btn_thumbsDown.Click
    Try
      shiftListDown()
    Catch ex As Exception
    End Try
  End Sub

  Private Sub shiftListDown()
    ' Moving down needs one picture beyond the current three. With five pictures, starts 0 and 1
    ' advance (showing 1-3, then 2-4), and start 2 stops because 5 < 6.
    If allPictures.Count < currentStartImage + 4 Then Exit Sub

    Try
      currentStartImage += 1

      miniPic1 = allPictures(currentStartImage)
      PictureBox2.ImageLocation = miniPic1.ThumbPic
      miniPic2 = allPictures(currentStartImage + 1)
      PictureBox3.ImageLocation = miniPic2.ThumbPic
      miniPic3 = allPictures(currentStartImage + 2)
      PictureBox4.ImageLocation = miniPic3.ThumbPic
    Catch ex As Exception

    End Try

  End Sub

  Private Sub shiftListUp()
    ' Stops at the first picture, so currentStartImage never goes negative.
    If currentStartImage <= 0 Then Exit Sub

    Try
      currentStartImage -= 1

      miniPic1 = allPictures(currentStartImage)
      PictureBox2.ImageLocation = miniPic1.ThumbPic
      miniPic2 = allPictures(currentStartImage + 1)
      PictureBox3.ImageLocation = miniPic2.ThumbPic
      miniPic3 = allPictures(currentStartImage + 2)
      PictureBox4.ImageLocation = miniPic3.ThumbPic
    Catch ex As Exception

    End Try


  End Sub

  ''' <summary>
  ''' Each picture box opens its own picture record in a modal largeImage and does nothing while
  ''' that record is Nothing.
  ''' </summary>
  Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
    If showPic Is Nothing Then Exit Sub

    Dim largeImage As New largeImage(showPic)

    largeImage.ShowDialog()

  End Sub

  Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
    If miniPic1 Is Nothing Then Exit Sub

    Dim largeImage As New largeImage(miniPic1)

    largeImage.ShowDialog()
  End Sub

  Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
    If miniPic2 Is Nothing Then Exit Sub

    Dim largeImage As New largeImage(miniPic2)

    largeImage.ShowDialog()
  End Sub

  Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click
    If miniPic3 Is Nothing Then Exit Sub

    Dim largeImage As New largeImage(miniPic3)

    largeImage.ShowDialog()
  End Sub


  ''' <summary>
  ''' Creates the high, small and thumb subfolders under base\id, creating only those that are
  ''' missing. It returns False at the first folder that cannot be created, and True once all three
  ''' exist.
  ''' </summary>
  Private Function createImageFolders(Optional ByVal produktId As Integer = 0) As Boolean
    Dim LOCATIE As String = My.Settings.IC_productImageLocation

    If LOCATIE.EndsWith("\") = False Then
      LOCATIE = LOCATIE & "\"
    End If

    If Directory.Exists(LOCATIE & produktId.ToString & "\high") = False Then
      Try
        Directory.CreateDirectory(LOCATIE & produktId.ToString & "\high")
      Catch ex As Exception
        Return False
      End Try
    End If
    If Directory.Exists(LOCATIE & produktId.ToString & "\small") = False Then
      Try
        Directory.CreateDirectory(LOCATIE & produktId.ToString & "\small")
      Catch ex As Exception
        Return False
      End Try
    End If
    If Directory.Exists(LOCATIE & produktId.ToString & "\thumb") = False Then
      Try
        Directory.CreateDirectory(LOCATIE & produktId.ToString & "\thumb")
      Catch ex As Exception
        Return False
      End Try
    End If
    Return True
  End Function

  ''' <summary>
  ''' Gives the info text box a context menu whose single Copy item copies the current selection.
  ''' </summary>
  Private Sub AddRTBIcecatContextMenu()

    Dim rtb_ContextMenu As New ContextMenu

    Dim menuItem2 As New MenuItem("Copy")
    AddHandler menuItem2.Click, AddressOf menuItem2Copy_Click

    rtb_ContextMenu.MenuItems.Add(menuItem2)

    rtb_icecat_maininfo.ContextMenu = rtb_ContextMenu
  End Sub

  Private Sub menuItem2Copy_Click()
    ' Only a non-empty selection is copied, because Clipboard.SetText throws on an empty string.
    If rtb_icecat_maininfo.SelectedText <> "" Then
      System.Windows.Forms.Clipboard.SetText(rtb_icecat_maininfo.SelectedText)
    End If
  End Sub
#End Region

End Class
