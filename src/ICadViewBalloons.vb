''' <summary>Provides commands for the balloons of a drawing view.</summary>
Public Interface ICadViewBalloons
    ''' <summary>Reattaches the balloons of the view.</summary>
    Sub Reattach()

    ''' <summary>Excludes a component from balloon attachment.</summary>
    ''' <param name="componentName">The component name.</param>
    Sub DoNotAttachToComponent(componentName As String)

    ''' <summary>Includes a component in balloon attachment.</summary>
    ''' <param name="componentName">The component name.</param>
    Sub AttachToComponent(componentName As String)
End Interface
