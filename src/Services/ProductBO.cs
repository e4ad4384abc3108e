/*
 * Wraps one Entity Framework context: add stages a product, find loads a tracked product, and save
 * commits all pending changes; the listings keep only rows with is_active 1.
 */
using InventorySystem.Models;

using System.Collections.Generic;
using System.Linq;
using System.Web;

namespace InventorySystem.Services
{
    public class ProductBO
    {
        Database1Entities db = new Database1Entities();

        public void add(Product product)
        {
            db.Products.Add(product);
        }

        public Product find(int id)
        {
            // Find checks the entities already tracked before it queries, and returns null when no
            // row has that id.
            return db.Products.Find(id);
        }

        public void save()
        {
            db.SaveChanges();
        }

        public List<Product> listOfAllProduct()
        {            
            return db.Products.Where(x => x.is_active == 1).ToList();
        }

        public List<Category> listOFCategories()
        {            
            return db.Categories.Where(x => x.is_active == 1).ToList();
        }
    }
}
