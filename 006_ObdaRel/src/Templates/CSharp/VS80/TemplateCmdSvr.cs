#if false
Module  TemplateCmdSvr
Attribute VB_Description = "GeoMedia command\\nGeoMedia command"
#endif
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Windows.Forms;

// A GeoMedia command: GeoMedia creates it by its ProgID and calls Initialize, CanEnable,
// Activate ... Terminate.
[ComVisible(true), ProgId("GeoMediaCommand.TemplateCmdSvr")] public class TemplateCmdSvr
{
    // The GeoMedia application object handed to Initialize.
    public static object gobjGeoApp;

    private object mobjGeoViewListeners;   // view listeners handed by GeoMedia
    private bool mbIsDone;

    private frmMainForm m_frmMainForm = new frmMainForm();

//WIZARD MapViewListener
    //private ArrayList mcolMapViews = new ArrayList();   // map views this command listens to
//ENDWIZARD

    // GeoMedia asks a modeless command whether it has finished
    public bool IsDone
    {
        get { return mbIsDone; }
    }

    public void Initialize(object objApplication, object objViewListeners)
    {
        // Save the application objects
        gobjGeoApp = objApplication;
        mobjGeoViewListeners = objViewListeners;
        mbIsDone = false;
    }

    // this method should never fail
    public void Activate()
    {
        // Do what is needed to be active state
//WIZARD Modeless
        //mbIsDone = false;
//ENDWIZARD
//WIZARD ModalWithForm
//WIZARD CenterOnScreen
        //m_frmMainForm.StartPosition = FormStartPosition.CenterScreen;
//ENDWIZARD
//WIZARD CenterOnApp
        //m_frmMainForm.StartPosition = FormStartPosition.CenterParent;
//ENDWIZARD
        //m_frmMainForm.ShowDialog();
//ENDWIZARD
//WIZARD HasForm
        //m_frmMainForm.Show();
//ENDWIZARD
    }

    // this method should never fail
    public bool CanDeactivate(object objViewWindow)
    {
        // return false to cancel a deactivation
        return true;
    }

    public bool CanEnable()
    {
        // return true when the enabling conditions of the command are met
        bool bEnable = true;
//WIZARD CustomEnablingRequirements
        //bEnable = (gobjGeoApp != null);
//ENDWIZARD
        return bEnable;
    }

    // this method should never fail
    public bool CanActivate()
    {
        // return false to cancel an activation
        bool bActivate = true;
//WIZARD HasCustomStartupRequirements
        //bActivate = (gobjGeoApp != null);
//ENDWIZARD
        return bActivate;
    }

    public void Deactivate()
    {
        // Do what is needed when a deactivation occurs
//WIZARD Modeless
        //mbIsDone = true;
//ENDWIZARD
    }

    // Called for each new view once CanEnable returned true
    public void AddView(object objViewWindow)
    {
//WIZARD MapViewListener
        //mcolMapViews.Add(objViewWindow);
//ENDWIZARD
    }

    public void RemoveView(object objViewWindow)
    {
//WIZARD MapViewListener
        //mcolMapViews.Remove(objViewWindow);
//ENDWIZARD
    }

    public void IgnoreEvents(object objViewWindow)
    {
        // Ignore any event based notifications here
    }

    public void RestoreEvents(object objViewWindow)
    {
        // Restart event based notifications suspended with IgnoreEvents
    }

    public void Terminate()
    {
        // release the application objects
        m_frmMainForm.Dispose();
        gobjGeoApp = null;
        mobjGeoViewListeners = null;
        GC.Collect();
        GC.WaitForPendingFinalizers();
    }

    public bool Help()
    {
        return false;
    }

    public void NotifyStartModal()
    {
        // Ready the button for the activation of a modal tool
    }

    public void NotifyEndModal()
    {
        // Ready the button for the deactivation of a modal tool
    }
}
