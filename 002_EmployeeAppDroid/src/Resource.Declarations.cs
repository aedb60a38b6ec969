// The declarations that go with Resource.Designer.cs: the Styleable arrays it fills, and the drawables and the
// style that the code uses (aapt's numbering: drawable 0x7f07, style 0x7f10, next to xml 0x7f11).
namespace EmployeeApp.Droid
{
    public partial class Resource
    {
        public partial class Styleable
        {
            /// <summary>
            /// Each Styleable array is declared with no initializer, so it reads null until
            /// something assigns it, and indexing it before then throws NullReferenceException.
            /// </summary>
            public static int[] ActionBar;
            public static int[] ActionBarLayout;
            public static int[] ActionMenuItemView;
            public static int[] ActionMenuView;
            public static int[] ActionMode;
            public static int[] ActivityChooserView;
            /// <summary>
            /// Inside Styleable, the simple name AlertDialog means this int[] field, so code
            /// written within this nested class must fully qualify the Android dialog type.
            /// </summary>
            public static int[] AlertDialog;
            public static int[] AnimatedStateListDrawableCompat;
            public static int[] AnimatedStateListDrawableItem;
            public static int[] AnimatedStateListDrawableTransition;
            public static int[] AppBarLayout;
            public static int[] AppBarLayoutStates;
            /// <summary>
            /// A name with an underscore, such as AppBarLayout_Layout, is its own field, separate
            /// from and not a member of AppBarLayout.
            /// </summary>
            public static int[] AppBarLayout_Layout;
            public static int[] AppCompatImageView;
            public static int[] AppCompatSeekBar;
            public static int[] AppCompatTextHelper;
            public static int[] AppCompatTextView;
            public static int[] AppCompatTheme;
            public static int[] BottomAppBar;
            public static int[] BottomNavigationView;
            public static int[] BottomSheetBehavior_Layout;
            public static int[] ButtonBarLayout;
            public static int[] CardView;
            public static int[] Chip;
            public static int[] ChipGroup;
            public static int[] CirclePageIndicator;
            public static int[] CollapsingToolbarLayout;
            public static int[] CollapsingToolbarLayout_Layout;
            public static int[] ColorStateListItem;
            public static int[] CompoundButton;
            public static int[] CoordinatorLayout;
            public static int[] CoordinatorLayout_Layout;
            public static int[] DesignTheme;
            public static int[] DrawerArrowToggle;
            public static int[] DrawerLayout;
            public static int[] FloatingActionButton;
            public static int[] FloatingActionButton_Behavior_Layout;
            public static int[] FlowLayout;
            public static int[] FontFamily;
            public static int[] FontFamilyFont;
            public static int[] ForegroundLinearLayout;
            /// <summary>
            /// Fragment is likewise only an int[] field here; within Styleable it hides any type of
            /// that name.
            /// </summary>
            public static int[] Fragment;
            public static int[] FragmentContainerView;
            public static int[] GradientColor;
            public static int[] GradientColorItem;
            public static int[] ItemsViewRendererTheme;
            public static int[] LinearLayoutCompat;
            public static int[] LinearLayoutCompat_Layout;
            public static int[] ListPopupWindow;
            public static int[] LoadingImageView;
            public static int[] MapAttrs;
            public static int[] MaterialButton;
            public static int[] MaterialCardView;
            public static int[] MaterialComponentsTheme;
            public static int[] MediaRouteButton;
            public static int[] MenuGroup;
            public static int[] MenuItem;
            public static int[] MenuView;
            public static int[] NavigationView;
            public static int[] PopupWindow;
            public static int[] PopupWindowBackgroundState;
            public static int[] RecycleListView;
            public static int[] RecyclerView;
            public static int[] ScrimInsetsFrameLayout;
            public static int[] ScrollingViewBehavior_Layout;
            public static int[] ScrollViewRendererTheme;
            public static int[] SearchView;
            public static int[] SignInButton;
            public static int[] Snackbar;
            public static int[] SnackbarLayout;
            public static int[] Spinner;
            public static int[] StateListDrawable;
            public static int[] StateListDrawableItem;
            public static int[] SwitchCompat;
            public static int[] TabItem;
            public static int[] TabLayout;
            public static int[] TextAppearance;
            public static int[] TextInputLayout;
            public static int[] ThemeEnforcement;
            public static int[] Toolbar;
            /// <summary>
            /// Within Styleable, the simple name View resolves to this field, so a view type has to
            /// be written with its namespace, as Android.Views.View.
            /// </summary>
            public static int[] View;
            public static int[] ViewBackgroundHelper;
            public static int[] ViewPager2;
            public static int[] ViewPagerIndicator;
            /// <summary>
            /// The arrays are public, static and mutable: reassigning a field, or changing an
            /// element of one, is seen by every reader in the process.
            /// </summary>
            public static int[] ViewStubCompat;
        }

        public partial class Drawable
        {
            // aapt resource value: 0x7f070000
            public const int iconOneSignal = 2131165184;

            // aapt resource value: 0x7f070001
            public const int loginLogo = 2131165185;
        }

        public partial class Style
        {
            // aapt resource value: 0x7f100000
            public const int AppTheme = 2131755008;
        }
    }
}
