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
            var product = db.Products.Find(id);
            return product;
        }

        public void save()
        {
            db.SaveChanges();
        }

        public List<Product> listOfAllProduct()
        {            
            List<Product> ListProduct = db.Products.Where(x => x.is_active == 1).ToList();
            return ListProduct;
        }

        public List<Category> listOFCategories()
        {            
            var listOfCategories = db.Categories.Where(x => x.is_active == 1).ToList();
            return listOfCategories;
        }
    }
}
