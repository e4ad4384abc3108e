/*
 * Handles the product pages: listing active products, creating and editing a product from raw form
 * fields, and soft-deleting one. Form values are read by name from the posted collection and
 * converted by hand onto a Product, which is staged and committed through the ProductBO instance.
 * An uploaded image is kept only when its extension matches an installed image decoder, and it is
 * saved under a random name. Entity validation failures are traced per property and the form is
 * shown again; other exceptions are not caught here.
 */
using InventorySystem.Services;
using System;
using System.Collections.Generic;
using System.Data.Entity.Validation;
using System.Diagnostics;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Web;
using System.Web.Mvc;
using InventorySystem.Models;
using System.Data.Entity;
namespace InventorySystem.Controllers
{
    public class ProductController : Controller
    {
        /// <summary>
        /// Each of these holds its own data context, so products are added and saved through
        /// service, while supplierService only supplies the supplier list for the form.
        /// </summary>
        ProductBO service = new ProductBO();
        SupplierBO supplierService = new SupplierBO();

        //
        // GET: /Product/

        public ActionResult Index()
        {
            return View();
        }
        //
        // GET: /Product/Create

        public ActionResult Create()
        {
            // Active categories go in ViewBag and active suppliers become the model, so the Create
            // view reads them from two places.
            ViewBag.Categories = service.listOFCategories();  
            return View(supplierService.listOfAllSuppliers());
        }

        //
        // POST: /Product/Create

        [HttpPost]
        public ActionResult Create(FormCollection collection, HttpPostedFileBase file)
        {     
            try
            {
                
                Product product = new Product();
                // Keys are the form's input names, which differ from the property names in places
                // (sku_label, title, notes). A missing key gives null, which Convert.ToDecimal and
                // Convert.ToInt32 turn into 0, but non-numeric text throws FormatException, which
                // the catch below does not handle.
                product.sku = collection["sku_label"];
                product.item_title = collection["title"];
                product.normal_price = Convert.ToDecimal(collection["normal_price"]);
                product.trade_price = Convert.ToDecimal(collection["trade_price"]);
                product.premium_price = Convert.ToDecimal(collection["premium_price"]);
                product.other_price = Convert.ToDecimal(collection["other_price"]);
                product.warn_level = Convert.ToInt32(collection["warn_level"]);
                product.barcode = collection["barcode"];
                product.courier_type = collection["courier_type"];
                product.cost = Convert.ToDecimal(collection["cost"]);
                product.supplier_code = collection["supplier_code"];
                product.tax_type = collection["tax_type"];
                product.note = collection["notes"];
                // The supplier_name and categoryname fields carry ids, not names, and are parsed
                // as integers.
                product.supplier_id = Convert.ToInt32(collection["supplier_name"]);
                product.category_id = Convert.ToInt32(collection["categoryname"]);
               
                // New products start active; Delete sets this to 0, and List shows only products
                // with 1.
                product.is_active = 1;
                product.updated_at = DateTime.UtcNow;
                product.created_at = DateTime.UtcNow;
                product.normal_vat = Convert.ToDecimal(collection["normal_vat"]);
                product.other_vat = Convert.ToDecimal(collection["other_vat"]);
                product.premium_vat = Convert.ToDecimal(collection["premium_vat"]);
                product.trade_vat = Convert.ToDecimal(collection["trade_vat"]);

               
                // With no upload, or with an extension that no decoder recognises, product_image
                // stays null and the product is still saved.
                if (file != null)
                {
                    var extension = Path.GetExtension(Path.GetFileName(file.FileName));
                    if (IsImageExtension(extension))
                    {
                        // A random 32-hex-digit name plus the lowercased extension replaces the
                        // client's file name, so photo.JPG is stored as a new name ending in .jpg,
                        // and two uploads with the same name do not overwrite each other.
                        var fileName = Guid.NewGuid().ToString("N") + extension.ToLowerInvariant();
                        var path = Server.MapPath("~/images/" + fileName);
                        file.SaveAs(path);

                        product.product_image = fileName;
                    }
                
                }


                // add only stages the entity, and nothing reaches the database until save runs.
                service.add(product);
                service.save();
                return RedirectToAction("List");
            }
            catch (DbEntityValidationException dbEx)
            {
                // Each failing entity and property is written to trace output, and then the view
                // is returned without a model.
                foreach (var validationErrors in dbEx.EntityValidationErrors)
                {
                    foreach (var validationError in validationErrors.ValidationErrors)
                    {
                        Trace.TraceInformation(
                            "Class: {0}, Property: {1}, Error: {2}",
                            validationErrors.Entry.Entity.GetType().FullName,
                            validationError.PropertyName,
                            validationError.ErrorMessage);
                    }
                }
                return View();
            }
            
        }

    
        /// <summary>
        /// Splits every decoder's pattern list, such as *.JPG;*.JPEG, on semicolons and strips the
        /// leading asterisk, so .jpg matches *.JPG with case ignored; a null or empty extension
        /// returns false.
        /// </summary>
        private static bool IsImageExtension(string extension)
        {
            if (string.IsNullOrEmpty(extension))
            {
                return false;
            }
            return ImageCodecInfo.GetImageDecoders()
                .SelectMany(c => (c.FilenameExtension ?? string.Empty).Split(';'))
                .Any(e => string.Equals(e.Trim().TrimStart('*'), extension, StringComparison.OrdinalIgnoreCase));
        }

        public ActionResult List()
        {
            List<Product> products = service.listOfAllProduct();
            return View(products);
        }

        public ActionResult Edit(int id)
        {
            Product productOld = service.find(id);
            return View(productOld);
        }

        //
        // POST: /Product/Edit/5

        [HttpPost]
        public ActionResult Edit(FormCollection collection, int id)
        {
            try
            {
                // The product is loaded into the service's tracked context, so save writes the
                // assignments below without a separate update call; supplier, category and image
                // are not read from the form and keep their stored values.
                Product product = service.find(id);
                product.sku = collection["sku_label"];
                product.item_title = collection["title"];
                product.normal_price = Convert.ToDecimal(collection["normal_price"]);
                product.trade_price = Convert.ToDecimal(collection["trade_price"]);
                product.premium_price = Convert.ToDecimal(collection["premium_price"]);
                product.other_price = Convert.ToDecimal(collection["other_price"]);
                product.warn_level = Convert.ToInt32(collection["warn_level"]);
                product.barcode = collection["barcode"];
                product.courier_type = collection["courier_type"];
                product.cost = Convert.ToDecimal(collection["cost"]);
                product.supplier_code = collection["supplier_code"];
                product.tax_type = collection["tax_type"];
                product.note = collection["notes"];
                // Editing also reactivates the product, and created_at is left unchanged.
                product.is_active = 1;
                product.updated_at = DateTime.UtcNow;
                product.normal_vat = Convert.ToDecimal(collection["normal_vat"]);
                product.other_vat = Convert.ToDecimal(collection["other_vat"]);
                product.premium_vat = Convert.ToDecimal(collection["premium_vat"]);
                product.trade_vat = Convert.ToDecimal(collection["trade_vat"]);
                
                service.save();
                {
                    return RedirectToAction("List");
                }
               
            
            }
            catch (DbEntityValidationException ex)
            {
                foreach (var validationErrors in ex.EntityValidationErrors)
                {
                    foreach (var validationError in validationErrors.ValidationErrors)
                    {
                        Trace.TraceInformation(
                            "Class: {0}, Property: {1}, Error: {2}",
                            validationErrors.Entry.Entity.GetType().FullName,
                            validationError.PropertyName,
                            validationError.ErrorMessage);
                    }
                }
                return View();
            }
            
        }

        //
        // GET: /Product/Delete/5
        public ActionResult Delete(int id)
        {
            // Deletion is soft: the row stays and is only hidden from List, because is_active
            // becomes 0.
            Product product = service.find(id);
            product.is_active = 0;
            product.updated_at = DateTime.Now;
            service.save();
            return RedirectToAction("List");
        }
    }
}
