/*
 * Product entity holding four price tiers with matching VAT values, a stock warning level, an
 * image file name and links to its supplier and category.
 */
namespace InventorySystem.Models
{
    using System;
    
    public class Product
    {
        public int Id { get; set; }
        public string sku { get; set; }
        public string item_title { get; set; }
        public decimal normal_price { get; set; }
        public decimal trade_price { get; set; }
        public decimal premium_price { get; set; }
        public decimal other_price { get; set; }
        public decimal normal_vat { get; set; }
        public decimal trade_vat { get; set; }
        public decimal premium_vat { get; set; }
        public decimal other_vat { get; set; }
        public int warn_level { get; set; }
        public string barcode { get; set; }
        /// <summary>
        /// Holds only the generated file name; the file itself is saved under ~/images/.
        /// </summary>
        public string product_image { get; set; }
        public string courier_type { get; set; }
        public string tax_type { get; set; }
        public string note { get; set; }
        public int supplier_id { get; set; }
        public int category_id { get; set; }
        /// <summary>
        /// 1 for active and 0 after a soft delete; only products with 1 are listed.
        /// </summary>
        public int is_active { get; set; }
        public System.DateTime created_at { get; set; }
        public System.DateTime updated_at { get; set; }
        public decimal cost { get; set; }
        public string supplier_code { get; set; }
    
        /// <summary>
        /// Virtual so that Entity Framework can load the related category or supplier lazily.
        /// </summary>
        public virtual Category Category { get; set; }
        public virtual Supplier Supplier { get; set; }
    }
}
