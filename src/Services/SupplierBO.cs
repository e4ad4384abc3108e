/*
 * Wraps one Entity Framework context for suppliers; additions, and edits to suppliers loaded by
 * find, are only written when save runs.
 */
using System.Collections.Generic;
using System.Linq;
using System.Web;
using InventorySystem.Models;

namespace InventorySystem.Services
{
    public class SupplierBO
    {
        Database1Entities db = new Database1Entities();

        /// <summary>
        /// Returns every supplier, including inactive ones, unlike listOfAllSuppliers.
        /// </summary>
        public List<Supplier> allSuppliers()
        {
            return db.Suppliers.ToList();
        }

        public void add(Supplier supplier)
        {
            db.Suppliers.Add(supplier);

        }

        public Supplier find(int id)
        {
            return db.Suppliers.Find(id);
        }


        /// <summary>
        /// Same lookup as find.
        /// </summary>
        public Supplier findSupplier(int id)
        {
            return db.Suppliers.Find(id);
           
        }
        
       

        public void save()
        {
            db.SaveChanges();
        }

        public List<Supplier> listOfAllSuppliers()
        {           
            // Only suppliers with is_active 1 are returned.
            return db.Suppliers.Where(x => x.is_active == 1).ToList();
        }
    }
}
