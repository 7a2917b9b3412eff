/*
 * Design-time designer that adds the command button's smart-tag action list after the base
 * designer has initialized the component.
 */
using System.ComponentModel;
using System.Windows.Forms.Design;

namespace milaTro.Windows.Forms.Internal
{
    class commandButtonDesigner : ControlDesigner
    {
        public override void Initialize(IComponent component)
        {
            base.Initialize(component);

            this.ActionLists.Add(new commandButtonDesignerActionList(component));
        }
    }
}
