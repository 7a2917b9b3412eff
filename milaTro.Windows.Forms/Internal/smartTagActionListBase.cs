using System.ComponentModel;
using System.ComponentModel.Design;

namespace milaTro.Windows.Forms.Internal
{
    /// <summary>
    /// Base of the smart-tag panels. Derived lists fill the items in AddActionItems with
    /// AddActionHeader and AddActionProperty; GetSortedActionItems hands them to the designer.
    /// </summary>
    abstract class smartTagActionListBase : DesignerActionList
    {
        private DesignerActionItemCollection m_items;

        public smartTagActionListBase(IComponent component) : base(component)
        {
        }

        /// <summary>
        /// Sets the value through the component's PropertyDescriptor, so that a designer host
        /// sees the change (undo, serialisation) just as if it had been made in the property grid.
        /// </summary>
        protected void SetPropertyByName(object component, string propertyName, object value)
        {
            PropertyDescriptor prop = TypeDescriptor.GetProperties(component)[propertyName];
            prop.SetValue(component, value);
        }

        protected void AddActionHeader(string text)
        {
            m_items.Add(new DesignerActionHeaderItem(text));
        }

        protected void AddActionProperty(string memberName, string displayName, string category, string description)
        {
            m_items.Add(new DesignerActionPropertyItem(memberName, displayName, category, description));
        }

        /// <summary>
        /// Fills the items of the panel.
        /// </summary>
        public abstract void AddActionItems();

        /// <summary>
        /// The collection is built anew on each call, so the panel never lists an item twice.
        /// </summary>
        public override DesignerActionItemCollection GetSortedActionItems()
        {
            m_items = new DesignerActionItemCollection();
            AddActionItems();
            return m_items;
        }
    }
}
