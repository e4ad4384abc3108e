/*
 * Holds products and parts in memory as BindingLists, so controls bound to them see every add,
 * remove and replacement. Lookups by id return the first match, or null when there is none.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.ComponentModel;

namespace InventorySystem
{
    public class Inventory
    {
        public BindingList<Product> Products { get; set; } = new BindingList<Product>();

        public BindingList<Part> AllParts { get; set; } = new BindingList<Part>();

        public void AddProduct(Product product)
        {
            Products.Add(product);
        }

        /// <summary>
        /// Returns false, and changes nothing, when no product has the given id.
        /// </summary>
        public bool RemoveProduct(int productID)
        {
            var productToRemove = Products.FirstOrDefault(p => p.ProductID == productID);
            if (productToRemove != null)
            {
                Products.Remove(productToRemove);
                return true;
            }
            return false;
        }

        public Product LookupProduct(int productID)
        {
            return Products.FirstOrDefault(p => p.ProductID == productID);
        }

        /// <summary>
        /// Replaces the stored object at the same index, so the product keeps its position in any
        /// bound view. Nothing happens when the id is not found.
        /// </summary>
        public void UpdateProduct(int productID, Product updatedProduct)
        {
            var productToUpdate = LookupProduct(productID);
            if (productToUpdate != null)
            {
                var index = Products.IndexOf(productToUpdate);
                Products[index] = updatedProduct;
            }
        }

        public void AddPart(Part part)
        {
            AllParts.Add(part);
        }

        /// <summary>
        /// Removes the first element that equals the argument and returns false when nothing
        /// matched.
        /// </summary>
        public bool DeletePart(Part part)
        {
            return AllParts.Remove(part);
        }

        public Part LookupPart(int partID)
        {
            return AllParts.FirstOrDefault(p => p.PartID == partID);
        }

        public void UpdatePart(int partID, Part updatedPart)
        {
            var partToUpdate = LookupPart(partID);
            if (partToUpdate != null)
            {
                var index = AllParts.IndexOf(partToUpdate);
                AllParts[index] = updatedPart;
            }
        }
    }
}
