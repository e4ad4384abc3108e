/*
 * Handles the supplier pages: creating suppliers, listing the active ones, and viewing, editing
 * and soft-deleting them. Create and Edit copy each named form field onto a Supplier, hash the
 * submitted password, set is_active and the timestamps, and commit through the single SupplierBO
 * instance. That instance's context tracks the suppliers it loads, so edits are saved without an
 * explicit update. Entity validation errors are traced per property and the form is shown again
 * without a model.
 */
using System;
using System.Collections.Generic;
using System.Data.Entity.Validation;
using System.Diagnostics;
using System.Web;
using System.Web.Mvc;
using InventorySystem.Models;
using InventorySystem.Controllers;
using InventorySystem.Services;
using System.Data.Entity;
using Microsoft.AspNet.Identity;
namespace InventorySystem.Controllers
{
    public class SupplierController : Controller
    {
        /// <summary>
        /// One SupplierBO, and so one data context, serves every action of this controller
        /// instance.
        /// </summary>
        SupplierBO service = new SupplierBO();
        
        //
        // GET: /Supplier/Create

        public ActionResult Create()
        {
            return View();
        }

        //
        // POST: /Supplier/Create

        [HttpPost]
        public ActionResult Create(FormCollection collection)
        {
           try
            {
                Supplier supplier = new Supplier();
                // Each key is the form input's name; a key that is not posted leaves the property
                // null, and the strings are stored as given, including credit_limit and
                // credit_period.
                supplier.company_name = collection["company_name"];
                supplier.company_short_name = collection["company_short_name"];
                supplier.sales_contact_name = collection["sales_contact_name"];
                supplier.sales_contact_email = collection["sales_contact_email"];
                supplier.sales_contact_phone = collection["sales_contact_phone"];
                supplier.sales_contact_mobile = collection["sales_contact_mobile"];
                supplier.account_contact_name = collection["account_contact_name"];
                supplier.account_contact_email = collection["account_contact_email"];
                supplier.account_contact_phone = collection["account_contact_phone"];
                supplier.account_contact_mobile = collection["account_contact_mobile"];
                supplier.bank_name = collection["bank_name"];
                supplier.account_name = collection["account_name"];
                supplier.account_no = collection["account_no"];
                supplier.address = collection["address"];
                supplier.postcode = collection["postcode"];
                supplier.login = collection["login"];
                // When a password is posted it is replaced by the hash from ASP.NET Identity's
                // PasswordHasher before it is stored, and when none is posted the column is set to
                // null.
                supplier.password = collection["password"] == null ? null : new PasswordHasher().HashPassword(collection["password"]);
                supplier.credit_limit = collection["credit_limit"];
                supplier.credit_period = collection["credit_period"];
                // New suppliers start active, and listOfAllSuppliers returns only suppliers with
                // 1.
                supplier.is_active = 1;
                supplier.updated_at = DateTime.Now;
                supplier.created_at = DateTime.Now;
                service.add(supplier);
                service.save();
                // After a successful save the empty Create view is shown again instead of a
                // redirect to the list.
                return View();
            }
            catch (DbEntityValidationException ex)
            {
                // Logs each entity and property error pair to trace output, and the exception is
                // not rethrown.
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

        /// <summary>
        /// The service filters out inactive suppliers.
        /// </summary>
        public ActionResult List_Suppliers()
        {
            List<Supplier> suppliers = service.listOfAllSuppliers();
            return View(suppliers);
        }

        /// <summary>
        /// This action is named View, but the call below does not recurse: a Supplier cannot
        /// convert to int, so the call binds to the inherited Controller.View(object), which
        /// renders the view with that model.
        /// </summary>
        public ActionResult View(int id)
        {
            Supplier supplierOld = service.find(id);
            return View(supplierOld);
        }

        public ActionResult Edit(int id)
        {
            Supplier supplierOld = service.find(id);
            return View(supplierOld);
        }

        //
        // POST: /Supplier/Edit/5

        [HttpPost]
        public ActionResult Edit(FormCollection collection, int id)
        {
            try
            {
                // The supplier is loaded into the service's tracked context, so save persists the
                // assignments below; created_at is not touched.
                Supplier supplier = service.find(id);
                supplier.company_name = collection["company_name"];
                supplier.company_short_name = collection["company_short_name"];
                supplier.sales_contact_name = collection["sales_contact_name"];
                supplier.sales_contact_email = collection["sales_contact_email"];
                supplier.sales_contact_phone = collection["sales_contact_phone"];
                supplier.sales_contact_mobile = collection["sales_contact_mobile"];
                supplier.account_contact_name = collection["account_contact_name"];
                supplier.account_contact_email = collection["account_contact_email"];
                supplier.account_contact_phone = collection["account_contact_phone"];
                supplier.account_contact_mobile = collection["account_contact_mobile"];
                supplier.bank_name = collection["bank_name"];
                supplier.account_name = collection["account_name"];
                supplier.account_no = collection["account_no"];
                supplier.address = collection["address"];
                supplier.postcode = collection["postcode"];
                supplier.login = collection["login"];
                // The password is rehashed from the form on each edit, and it becomes null if the
                // field is not posted.
                supplier.password = collection["password"] == null ? null : new PasswordHasher().HashPassword(collection["password"]);
                supplier.credit_limit = collection["credit_limit"];
                supplier.credit_period = collection["credit_period"];
                // Saving an edit reactivates a soft-deleted supplier.
                supplier.is_active = 1;
                supplier.updated_at = DateTime.Now;
                service.save();
                // On success the browser is redirected to the list of active suppliers.
                return RedirectToAction("List_Suppliers");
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
        // GET: /Supplier/Delete/5
        public ActionResult Delete(int id)
        {
            // Soft delete: the row stays, is_active 0 hides it from the lists, and its products
            // are left as they are.
            Supplier supplierOld = service.find(id);
            supplierOld.is_active = 0;
            supplierOld.updated_at = DateTime.Now;
            service.save();
            return RedirectToAction("List_Suppliers");
        }
    }
}
