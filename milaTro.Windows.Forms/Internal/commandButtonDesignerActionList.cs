/*
 * Smart-tag action list for a commandButton. It exposes Description and the icon as proxy
 * properties and registers them, together with Text, as entries on the panel.
 */
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms.Design;

namespace milaTro.Windows.Forms.Internal
{
    class commandButtonDesignerActionList : smartTagActionListBase
    {
        commandButton _control;

        public commandButtonDesignerActionList(IComponent component)
            : base(component)
        {
            // The as-cast leaves _control null when the component is not a commandButton.
            _control = component as commandButton;
        }

        public string Description
        {
            get { return _control.Description; }
            // Writes go through the base helper SetPropertyByName instead of assigning the
            // control's property directly.
            set { SetPropertyByName(_control, "Description", value); }
        }
        public commandButtonIcons commandButtonIcon
        {
            get { return _control.commandButtonIcon; }
            set { SetPropertyByName(_control, "commandButtonIcon", value); }
        }

        public override void AddActionItems()
        {
            // The second argument is the label shown on the panel, so Description appears there as
            // "Beschreibung".
            AddActionProperty("Text", "Text", "", "");
            AddActionProperty("Description", "Beschreibung", "", "");
            AddActionProperty("commandButtonIcon", "Icon", "", "");
        }
    }
}
