' Handles the quick-add fields of the outgoing invoice form. The name and description boxes use
' their own label as placeholder text. The net, tax and gross boxes recompute one another as they
' change. On click, a product with the same name and description is reused, or a new one is
' inserted under a generated code. Then a matching In_Products row with relative id -2 is either
' topped up or created, and its id is wrapped in a cProduct_Out and passed to addNewProduct. The
' error branches log through Main.err, show a translated message and exit before the fields are
' reset.
Partial Public Class f86_Out_Invoice
    Inherits System.Windows.Forms.Form

    Private Sub quick_add_name_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_name.Enter
        ' Clears the placeholder only while it is still the literal label, so text the user typed
        ' is kept when the box gets focus.
        If quick_add_name.Text = "Name" Then quick_add_name.Text = ""
    End Sub

    Private Sub quick_add_name_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_name.Leave
        ' Restores the placeholder when the box is left empty; the click handler reads Text as is,
        ' so an untouched box is used with the name Name.
        If quick_add_name.Text = "" Then quick_add_name.Text = "Name"
    End Sub

    Private Sub quick_add_description_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_description.Enter
        If quick_add_description.Text = "Description" Then quick_add_description.Text = ""
    End Sub

    Private Sub quick_add_description_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_description.Leave
        If quick_add_description.Text = "" Then quick_add_description.Text = "Description"
    End Sub

    Private Sub quick_add_net_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_net.ValueChanged
        ' Gross is net times (1 + tax/100), with tax read as a percentage; for example net 100 and
        ' tax 20 give 120.
        quick_add_gross.Value = quick_add_net.Value * (1 + (quick_add_tax.Value / 100))
    End Sub

    Private Sub quick_add_tax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_tax.ValueChanged
        quick_add_gross.Value = quick_add_net.Value * (1 + (quick_add_tax.Value / 100))
    End Sub

    Private Sub quick_add_gross_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_gross.ValueChanged
        ' Inverse of the net formula: gross 120 at tax 20 gives net 120 / 1.2 = 100.
        quick_add_net.Value = quick_add_gross.Value / (1 + (quick_add_tax.Value / 100))
    End Sub

    Private Sub quick_add_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quick_add_button.Click
        Dim quick_add_name_s As String = quick_add_name.Text
        Dim quick_add_description_s As String = quick_add_description.Text

        Dim productCODE As String = ""

        ' Quantity is rounded to four decimals wherever it is written to the database or to the
        ' product object below.
        Dim quick_add_quantity_d As Double = quick_add_quantity.Value
        Dim quick_add_net_d As Double = quick_add_net.Value
        Dim quick_add_tax_d As Double = quick_add_tax.Value

        'first check if product name/description exist
        Dim productID As Long = 0
        Dim existingProductID As Long
        Try
            ' A failed lookup is treated as no match (0) rather than an error, so the code falls
            ' through to creating a new product.
            existingProductID = mc_lng(ProductsTableAdapter.GetIdByNameAndDescription(quick_add_name_s, quick_add_description_s))
        Catch ex As Exception
            existingProductID = 0
        End Try

        If existingProductID > 0 Then
            'product name + description exists in DB
            'use existant product ID 
            productID = existingProductID
        Else
            'generate a unique code from name and current ms time
            Dim ts As TimeSpan = (DateTime.UtcNow - New DateTime(1970, 1, 1))
            ' Milliseconds since the Unix epoch make the code differ between clicks that are more
            ' than a millisecond apart.
            Dim currentms As Object = CLng(ts.TotalMilliseconds).ToString
            ' Example: the name apple gives QA_APP_ plus the millisecond count; names shorter than
            ' three characters use their full length, so an empty name gives QA__ plus the count.
            productCODE = "QA" & "_" & quick_add_name_s.Substring(0, Math.Min(3, quick_add_name_s.Length)).ToUpper & "_" & currentms

            'check if a product with the same code alerady exist
            If CInt(ProductsTableAdapter.CountWithCodeQuery(productCODE.ToUpper)) > 0 Then
                ' Reached only when the generated code is already taken; nothing has been written
                ' yet, so leaving here changes no data.
                Main.err.appendError(Nothing, mMessages.translateEntry("<Error while adding quick product, a product with the same generated CODE already exists>"))
                MessageBox.Show(mMessages.translateEntry("<Error while adding quick product, a product with the same generated CODE already exists>"))
                Exit Sub
            End If

            'create an entry in the products database table
            Try
                ' Stores the form's net price and tax on the new product; its id is then read back
                ' with a separate query rather than returned by Insert.
                ProductsTableAdapter.Insert(productCODE, "", quick_add_name_s, quick_add_description_s, 0, 0, quick_add_net_d, quick_add_tax_d, 0, 0, 0, True)
                'get the id of the newly created product
                productID = ProductsTableAdapter.SelectLatestIdQuery()
            Catch ex As exception
                Main.err.appendError(ex, mMessages.translateEntry("<An error occured while trying to create a new quick product>"))
                MessageBox.Show(mMessages.translateEntry("<An error occured while trying to create a new quick product>"))
                Exit Sub
            End Try
        End If


        'product has been created, add it to the order

        'check if "In" type product with same id/relative id does not exists already

        Dim InProductId As Long = 0
        Try
            ' Looks up an In_Products row for this product with relative id -2, the value the
            ' insert below uses, so a second quick add of the same product can reuse that row.
            InProductId = InProductsTableAdapter.SelectIdAlmostSameEmptySerial(productID, 0, 0, -2)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while checking existant in product>"))
            MessageBox.Show(mMessages.translateEntry("<Error while checking existant in product>"))
            Exit Sub
        End Try

        If InProductId > 0 Then
            'increase the quantity directly
            Try
                ' Adds the rounded quantity to the existing row instead of creating a second one;
                ' for example 1.23456 is added as 1.2346.
                InProductsTableAdapter.AddQuantityQuery(Math.Round(quick_add_quantity_d, 4), InProductId)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while updating existant in product quantity>"))
                MessageBox.Show(mMessages.translateEntry("<Error while updating existant in product quantity>"))
                Exit Sub
            End Try
        Else
            'add product to In_Products table, to keep to stock management clean and secure, add to -2 relativeId
            Try
                ' The returned identity becomes the id that the invoice line refers to.
                InProductId = InProductsTableAdapter.InsertAndReturnScopeIdentityQuery(productID, -2, Math.Round(quick_add_quantity_d, 4), "", 0, 0, "", False)
            Catch ex As Exception
                Main.err.appendError(ex, mMessages.translateEntry("<Error while auto adding in product>"))
                MessageBox.Show(mMessages.translateEntry("<Error while auto adding in product>"))
                Exit Sub
            End Try
        End If

        'create product object and insert
        Dim newProduct As cProduct_Out = New cProduct_Out(InProductId, quick_add_net_d, quick_add_tax_d, Math.Round(quick_add_quantity_d, 4), "", 0, 0)
        ' The line carries the In_Products id, not the product id, together with the form's net
        ' price and tax.
        addNewProduct(newProduct, True)

        'reset values
        quick_add_name.Text = "Name"
        ' Setting net, tax and gross to zero below raises their ValueChanged handlers, which
        ' recompute the other boxes from zero.
        quick_add_description.Text = "Description"
        quick_add_quantity.Value = 1
        quick_add_net.Value = 0
        quick_add_tax.Value = 0
        quick_add_gross.Value = 0
    End Sub

End Class
