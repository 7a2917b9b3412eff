/*
 * Registers the overlay's action list after the base designer has initialized the component.
 */
namespace milaTro.Windows.Forms.Internal
{
    class progressOverlayDesigner : System.ComponentModel.Design.ComponentDesigner
    {
        public override void Initialize(System.ComponentModel.IComponent component)
        {
            base.Initialize(component);
            ActionLists.Add(new progressOverlayActionList(component));
        }
    }
}
