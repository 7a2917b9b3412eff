/*
 * Colour table that gives menus and tool strips flat white backgrounds with light blue borders and
 * gradients on hover and press. ToolStripProfessionalRenderer reads the overridden properties
 * through the ProfessionalColorTable base. The extra non-override properties are not read through
 * that base type.
 */
using System.Drawing;
using System.Windows.Forms;

namespace milaTro.Windows.Forms
{
    sealed class sevenColorTable : ProfessionalColorTable
    {
        /// <summary>
        /// Not an override, so ProfessionalColorTable never reads this property; it holds the same
        /// value as MenuItemSelectedGradientBegin.
        /// </summary>
        public Color topLevelMenuItemSelectedGradientBegin => Color.FromArgb(232, 236, 239);

        public Color topLevelMenuItemSelectedGradientEnd => Color.FromArgb(200, 217, 233);

        #region "MenuStrip"

        /// <summary>
        /// Same blue as MenuBorder, so item and menu borders match.
        /// </summary>
        public override Color MenuItemBorder => Color.FromArgb(125, 177, 229);

        public override Color MenuItemSelectedGradientBegin => Color.FromArgb(232, 236, 239);

        public override Color MenuItemSelectedGradientEnd => Color.FromArgb(200, 217, 233);

        public override Color MenuItemPressedGradientBegin => Color.FromArgb(255, 255, 255);

        /// <summary>
        /// Alpha 0 makes this fully transparent, so the gradient middle of a pressed item shows
        /// what lies beneath.
        /// </summary>
        public override Color MenuItemPressedGradientMiddle => Color.FromArgb(0, 255, 255, 255);

        public override Color MenuItemPressedGradientEnd => Color.FromArgb(210, 228, 247);

        public override Color MenuItemSelected => Color.FromArgb(216, 226, 237);

        public override Color MenuBorder => Color.FromArgb(125, 177, 229);

        /// <summary>
        /// Begin and end are both white, so the strip paints as a flat white fill instead of a
        /// gradient.
        /// </summary>
        public override Color MenuStripGradientBegin => Color.FromArgb(255, 255, 255);

        public override Color MenuStripGradientEnd => Color.FromArgb(255, 255, 255);

        /// <summary>
        /// All three margin stops are white, so the image margin blends into the white menu
        /// background.
        /// </summary>
        public override Color ImageMarginGradientBegin => Color.FromArgb(255, 255, 255);

        public override Color ImageMarginGradientMiddle => Color.FromArgb(255, 255, 255);

        public override Color ImageMarginGradientEnd => Color.FromArgb(255, 255, 255);

        #endregion

        #region "ToolStrip"

        /// <summary>
        /// Returning the base value keeps the default checked-button colours; the override behaves
        /// the same as leaving the member out.
        /// </summary>
        public override Color ButtonCheckedGradientBegin => base.ButtonCheckedGradientBegin;

        public override Color ButtonCheckedGradientMiddle => base.ButtonCheckedGradientMiddle;

        public override Color ButtonCheckedGradientEnd => base.ButtonCheckedGradientEnd;

        public override Color ButtonCheckedHighlight => base.ButtonCheckedHighlight;

        public override Color ButtonCheckedHighlightBorder => base.ButtonCheckedHighlightBorder;

        /// <summary>
        /// Only two RGB units away from MenuItemBorder (125, 177, 229), so button and menu borders
        /// look almost the same.
        /// </summary>
        public override Color ButtonSelectedBorder => Color.FromArgb(123, 176, 229);

        public override Color ButtonSelectedGradientBegin => Color.FromArgb(238, 244, 251);

        /// <summary>
        /// Transparent middle stop lets the begin and end blues carry the selected-button gradient.
        /// </summary>
        public override Color ButtonSelectedGradientMiddle => Color.Transparent;

        public override Color ButtonSelectedGradientEnd => Color.FromArgb(193, 216, 241);

        public override Color ButtonSelectedHighlight => base.ButtonSelectedHighlight;

        public override Color ButtonSelectedHighlightBorder => base.ButtonSelectedHighlightBorder;

        /// <summary>
        /// A stronger blue than the selected border, so a pressed button stands out from a hovered
        /// one.
        /// </summary>
        public override Color ButtonPressedBorder => Color.FromArgb(51, 153, 255);

        public override Color ButtonPressedGradientBegin => Color.FromArgb(215, 234, 253);

        public override Color ButtonPressedGradientMiddle => Color.Transparent;

        public override Color ButtonPressedGradientEnd => Color.FromArgb(149, 200, 252);

        public override Color ButtonPressedHighlight => base.ButtonPressedHighlight;

        public override Color ButtonPressedHighlightBorder => base.ButtonPressedHighlightBorder;

        /// <summary>
        /// All three stops are white, so the tool strip background is plain white.
        /// </summary>
        public override Color ToolStripGradientBegin => Color.FromArgb(255, 255, 255);

        public override Color ToolStripGradientMiddle => Color.FromArgb(255, 255, 255);

        public override Color ToolStripGradientEnd => Color.FromArgb(255, 255, 255);
        #endregion
    }
}
