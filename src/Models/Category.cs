/*
 * Category entity mapped by Database1Entities, linked to the products that refer to it.
 */
namespace InventorySystem.Models
{
    using System;
    using System.Collections.Generic;
    
    public class Category
    {
        public Category()
        {
            // Starts empty so that a new Category can take products without a null check.
            this.Products = new HashSet<Product>();
        }
    
        public int Id { get; set; }
        public string category_name { get; set; }
        public int is_active { get; set; }
        public System.DateTime created_at { get; set; }
        public System.DateTime updated_at { get; set; }
    
        public virtual ICollection<Product> Products { get; set; }
    }
}
